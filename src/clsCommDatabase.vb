Option Strict Off
Option Explicit On
''' <summary>
''' The program's one database connection. basMain copies the settings read from the ini file into
''' the DB* properties before OpenDatabase; the table classes run their SQL on Cn.
''' </summary>
Public Class clsCommDatabase

    Public Property DBProvider As String
    Public Property DBDriver As String
    Public Property DBServer As String
    Public Property DBSource As String
    Public Property DBUserID As String
    Public Property DBPassWord As String
    Public Property DBName As String
    Public Property DBDump As String

    Private mcnDatabase As System.Data.OleDb.OleDbConnection

    Public ReadOnly Property Cn() As System.Data.OleDb.OleDbConnection
        Get
            Cn = mcnDatabase
        End Get
    End Property

    ''' <summary>
    ''' Opens Cn from the provider and the database file. A connection already open is closed
    ''' first, so opening again (基本情報の変更) leaves one working connection. A failure is raised
    ''' to the caller, which then finds IsOpen False.
    ''' </summary>
    Public Sub OpenDatabase()
        CloseDatabase()
        mcnDatabase = New System.Data.OleDb.OleDbConnection("Provider=" & DBProvider & ";Data Source=" & DBSource)
        mcnDatabase.Open()
    End Sub

    Public Sub CloseDatabase()
        If Not mcnDatabase Is Nothing Then
            mcnDatabase.Close()
            mcnDatabase = Nothing
        End If
    End Sub

    Public Function IsOpen() As Boolean
        IsOpen = Not mcnDatabase Is Nothing AndAlso mcnDatabase.State = ConnectionState.Open
    End Function

    Public Sub DBErrMessage(ByVal strTitle As String, ByVal strError As String)
        gsubADOErrMessage(strTitle, strError)
    End Sub

End Class
