Option Strict Off
Option Explicit On
''' <summary>
''' Reads values from an INI file: [section] lines, then key=value lines. Section and key names are
''' matched without regard to case.
''' </summary>
Public Class cIni

    Private mstrFile As String

    Public Sub New(ByVal strFile As String)
        mstrFile = strFile
    End Sub

    ''' <summary>
    ''' The value of the key in the section, or strDefault when the section has no such key.
    ''' </summary>
    Public Function GetIniString(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        Dim strNowSection As String = ""
        Dim intPos As Integer

        For Each strLine As String In System.IO.File.ReadAllLines(mstrFile, System.Text.Encoding.Default)
            strLine = Trim(strLine)
            intPos = InStr(strLine, "=")
            If strLine.StartsWith("[") And strLine.EndsWith("]") Then
                strNowSection = Mid(strLine, 2, Len(strLine) - 2)
            ElseIf intPos > 0 AndAlso StrComp(strNowSection, strSection, CompareMethod.Text) = 0 _
                AndAlso StrComp(Trim(Mid(strLine, 1, intPos - 1)), strKey, CompareMethod.Text) = 0 Then
                Return Trim(Mid(strLine, intPos + 1))
            End If
        Next
        Return strDefault
    End Function

End Class
