Option Strict Off
Option Explicit On
''' <summary>
''' Base of the table classes. Each Execute* function gets its SQL, title and error text from the
''' matching subTblMakeSql* sub that the table class overrides, runs it on mvarDatabase.Cn and sets
''' mvarExecuteRows to the rows read or changed. A failure is reported through DBErrMessage and
''' gives False.
''' </summary>
Public MustInherit Class clsCommTblDB

    ''' <summary>
    ''' These copy the program-wide add, update and delete codes so callers can reach them through
    ''' any table class.
    ''' </summary>
    Public Const C_Sql_Insert As Short = gTableAdd
    Public Const C_Sql_Update As Short = gTableUpdate
    Public Const C_Sql_Delete As Short = gTableDelete

    ''' <summary>
    ''' Connection must be set before any Execute* call, because both the command and the error
    ''' report go through this object.
    ''' </summary>
    Protected mvarDatabase As clsCommDatabase
    ''' <summary>
    ''' Each Execute* resets this to 0 first. A select counts every row it reads, and a non-query
    ''' takes what ExecuteNonQuery returns. After a failure it keeps whatever was counted before the
    ''' exception.
    ''' </summary>
    Protected mvarExecuteRows As Long

    Public Property Connection() As clsCommDatabase
        Get
            Connection = mvarDatabase
        End Get
        Set(ByVal Value As clsCommDatabase)
            mvarDatabase = Value
        End Set
    End Property

    Protected Overridable Sub subTblInitialize()
    End Sub

    ''' <summary>
    ''' The default builders leave the SQL empty. An Execute* whose builder is not overridden fails
    ''' at run time and is reported like any other error.
    ''' </summary>
    Protected Overridable Sub subTblMakeSqlSelect(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlSelectCount(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlSelectSaibanCancel(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlUpdate(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlUpdate2(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlUpdateCodeSaiban(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlInsert(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlDelete(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    Protected Overridable Sub subTblMakeSqlDeleteAll(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
    End Sub

    ''' <summary>
    ''' This is called with the reader already on the first row. An override should only read
    ''' columns: calling Read here would move past rows the loop then never counts.
    ''' </summary>
    Protected Overridable Sub subExecuteSelectDataSet(ByRef sdr As System.Data.OleDb.OleDbDataReader)
    End Sub

    ''' <summary>
    ''' Returns True also when no row matches; mvarExecuteRows is then 0. With bleDataSet the first
    ''' row is handed to subExecuteSelectDataSet.
    ''' </summary>
    Public Function ExecuteSelect(Optional ByVal bleDataSet As Boolean = True) As Boolean
        ExecuteSelect = funExecuteSelect(AddressOf subTblMakeSqlSelect, bleDataSet)
    End Function

    Public Function ExecuteSelectSaibanCancel(Optional ByVal bleDataSet As Boolean = True) As Boolean
        ExecuteSelectSaibanCancel = funExecuteSelect(AddressOf subTblMakeSqlSelectSaibanCancel, bleDataSet)
    End Function

    Public Function ExecuteUpdate() As Boolean
        ExecuteUpdate = funExecuteNonQuery(AddressOf subTblMakeSqlUpdate)
    End Function

    Public Function ExecuteUpdate2() As Boolean
        ExecuteUpdate2 = funExecuteNonQuery(AddressOf subTblMakeSqlUpdate2)
    End Function

    Public Function ExecuteUpdateCodeSaiban() As Boolean
        ExecuteUpdateCodeSaiban = funExecuteNonQuery(AddressOf subTblMakeSqlUpdateCodeSaiban)
    End Function

    Public Function ExecuteInsert() As Boolean
        ExecuteInsert = funExecuteNonQuery(AddressOf subTblMakeSqlInsert)
    End Function

    Public Function ExecuteDelete() As Boolean
        ExecuteDelete = funExecuteNonQuery(AddressOf subTblMakeSqlDelete)
    End Function

    Public Function ExecuteDeleteAll() As Boolean
        ExecuteDeleteAll = funExecuteNonQuery(AddressOf subTblMakeSqlDeleteAll)
    End Function

    ''' <summary>The shape of the subTblMakeSql* subs that build a statement.</summary>
    Private Delegate Sub MakeSql(ByRef strSQL As String, ByRef strTitle As String, ByRef strError As String)

    ''' <summary>
    ''' The builder runs before the Try, so an exception while building the SQL is not caught here.
    ''' The same call also fills the title and error text that the Catch reports.
    ''' </summary>
    Private Function funExecuteSelect(ByVal subMakeSql As MakeSql, ByVal bleDataSet As Boolean) As Boolean
        Dim strSQL As String = "", strTitle As String = "", strError As String = ""
        subMakeSql(strSQL, strTitle, strError)
        ' Resetting before the Try means a failed run never leaves the previous call's count
        ' behind.
        mvarExecuteRows = 0
        Try
            Using cmd As New System.Data.OleDb.OleDbCommand(strSQL, mvarDatabase.Cn)
                Dim sdr As System.Data.OleDb.OleDbDataReader = cmd.ExecuteReader
                Do While sdr.Read
                    ' Only the first row is handed over, and the loop still counts the rest. For
                    ' example, three matching rows give one subExecuteSelectDataSet call and
                    ' mvarExecuteRows 3.
                    If mvarExecuteRows = 0 And bleDataSet Then
                        subExecuteSelectDataSet(sdr)
                    End If
                    mvarExecuteRows = mvarExecuteRows + 1
                Loop
                sdr.Close()
            End Using
            funExecuteSelect = True
        Catch ex As Exception
            ' Only the builder's title and error text are passed on, and the exception's own
            ' message is dropped.
            mvarDatabase.DBErrMessage(strTitle, strError)
            funExecuteSelect = False
        End Try
    End Function

    Private Function funExecuteNonQuery(ByVal subMakeSql As MakeSql) As Boolean
        Dim strSQL As String = "", strTitle As String = "", strError As String = ""
        ' Every non-query shares this path, so each builder must supply a complete statement in
        ' strSQL.
        subMakeSql(strSQL, strTitle, strError)
        mvarExecuteRows = 0
        Try
            Using cmd As New System.Data.OleDb.OleDbCommand(strSQL, mvarDatabase.Cn)
                ' An UPDATE that touches two rows sets 2 here. One that matches nothing still
                ' returns True with 0, so callers that need a change must check the count
                ' themselves.
                mvarExecuteRows = cmd.ExecuteNonQuery
            End Using
            funExecuteNonQuery = True
        Catch ex As Exception
            mvarDatabase.DBErrMessage(strTitle, strError)
            funExecuteNonQuery = False
        End Try
    End Function

End Class
