' Keeps one row of the CodeSaiban table, keyed by FieldName, in member variables and builds the
' SQL that the inherited Execute methods run against it. ExecuteCodeSaiban reads the row, works
' out the next code, and writes it back with an UPDATE that only matches if the stored code is
' still the one that was read; if another writer got there first it retries.
' ExecuteCodeSaibanCancel steps the stored code back the same way. The Old members, captured
' whenever a row is loaded, tie the read to the guarded write, so a row must be loaded before
' either update is built.
Option Strict Off
Option Explicit On
Public Class clsTblS_CodeSaiban
    Inherits clsCommTblDB

    ''' <summary>
    ''' Each of these mirrors a CodeSaiban column of the same name and is filled from the row that
    ''' was read or written into SQL as is.
    ''' </summary>
    Private mvarFieldName As String
    Private mvarFieldKbn As Integer
    Private mvarFieldLength As Long
    Private mvarFieldCode As String
    Private mvarFieldCodeSeq As Long

    ''' <summary>
    ''' Snapshot of the code and sequence as last read from the database; the guarded UPDATE matches
    ''' the row only while these still equal the stored values.
    ''' </summary>
    Private mvarOldFieldCode As String
    Private mvarOldFieldCodeSeq As Integer

    Private Sub Class_Initialize_Renamed()
        subTblInitialize()
    End Sub

    Public Sub New()
        MyBase.New()
        ' Resets every member so a new instance starts with empty strings and zero numbers.
        Class_Initialize_Renamed()
    End Sub

    Private Sub Class_Terminate_Renamed()
    End Sub

    Public Property FieldName() As String
        Get
            FieldName = mvarFieldName
        End Get
        Set(ByVal Value As String)
            mvarFieldName = Value
        End Set
    End Property

    Public Property FieldKbn() As Integer
        Get
            FieldKbn = mvarFieldKbn
        End Get
        Set(ByVal Value As Integer)
            mvarFieldKbn = Value
        End Set
    End Property

    Public Property FieldLength() As Long
        Get
            FieldLength = mvarFieldLength
        End Get
        Set(ByVal Value As Long)
            mvarFieldLength = Value
        End Set
    End Property

    Public Property FieldCode() As String
        Get
            FieldCode = mvarFieldCode
        End Get
        Set(ByVal Value As String)
            mvarFieldCode = Value
        End Set
    End Property

    Public Property FieldCodeSeq() As Long
        Get
            FieldCodeSeq = mvarFieldCodeSeq
        End Get
        Set(ByVal Value As Long)
            mvarFieldCodeSeq = Value
        End Set
    End Property

    '****************************************************************
    '   機能      :SQL文の作成処理(SELECT)
    '   返り      :無し
    '   機能説明  :テーブルのデータを取得するSQL文を作成する
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblMakeSqlSelect(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")

        strTitle = "S_CodeSaibanﾃｰﾌﾞﾙ取得処理(clsTblS_CodeSaiban::ExecuteSelect)"
        strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbNewLine
        strSQL = "SELECT * FROM CodeSaiban "
        ' Single quotes are doubled so that a name containing one stays inside the SQL literal;
        ' the same escaping is applied to every string value this class writes into SQL.
        strSQL = strSQL & "WHERE FieldName = '" & Replace(mvarFieldName, "'", "''") & "' "
    End Sub

    '****************************************************************
    '   機能      :メンバー変数のクリア
    '   返り      :無し
    '   機能説明  :subExecute または subExecuteCount中で
    '               使用されるメンバー変数をクリアする
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblInitialize()
        ' Clears the Old snapshot too, so a guarded update built before any row is read matches
        ' only an empty code or sequence 0.
        mvarFieldName = ""
        mvarFieldKbn = 0
        mvarFieldLength = 0
        mvarFieldCode = ""
        mvarFieldCodeSeq = 0
        mvarOldFieldCode = ""
        mvarOldFieldCodeSeq = 0
    End Sub

    '****************************************************************
    '   機能      :データセットのデータをメンバー変数にセット
    '   返り      :無し
    '   機能説明  :SELECT実行後に、実行結果のデータセットの値を
    '               メンバー変数にセットする。
    '   備考      :subExecuteから実行される
    '****************************************************************

    Protected Overrides Sub subExecuteSelectDataSet(ByRef sdr As OleDb.OleDbDataReader)
        ' NULL columns become "" for text and 0 for numbers, so later parsing and arithmetic never
        ' see DBNull.
        mvarFieldName = IIf(IsDBNull(sdr("FieldName")), "", sdr("FieldName"))
        mvarFieldKbn = IIf(IsDBNull(sdr("FieldKbn")), 0, sdr("FieldKbn"))
        mvarFieldLength = IIf(IsDBNull(sdr("FieldLength")), 0, sdr("FieldLength"))
        mvarFieldCode = IIf(IsDBNull(sdr("FieldCode")), "", sdr("FieldCode"))
        mvarFieldCodeSeq = IIf(IsDBNull(sdr("FieldCodeSeq")), 0, sdr("FieldCodeSeq"))

        ' Taken after every load, so the next guarded update compares against exactly what was
        ' just read.
        mvarOldFieldCode = mvarFieldCode
        mvarOldFieldCodeSeq = mvarFieldCodeSeq
    End Sub


    '****************************************************************
    '   機能      :SQL文の作成処理(SELECT COUNT)
    '   返り      :無し
    '   機能説明  :テーブルのデータを取得するSQL文を作成する
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblMakeSqlSelectCount(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")

        strTitle = "CodeSaibanﾃｰﾌﾞﾙ登録件数取得(clsTblS_CodeSaiban::ExecuteSelectCount)"
        strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbNewLine
        ' No WHERE clause, so the count covers every row of the table, not just the current
        ' FieldName.
        strSQL = "SELECT COUNT(*) AS Cnt FROM CodeSaiban "
    End Sub

    '****************************************************************
    '   機能      :SQL文の作成処理(コードの採番キャンセル)
    '   返り      :無し
    '   機能説明  :テーブルのデータを取得するSQL文を作成する
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblMakeSqlSelectSaibanCancel(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")

        strTitle = "CodeSaibanﾃｰﾌﾞﾙキャンセル処理(clsTblS_CodeSaiban::ExecuteSelectSaibanCancel)"
        strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbNewLine

        strSQL = ""

        strSQL = strSQL & "SELECT * FROM CodeSaiban "
        strSQL = strSQL & "WHERE FieldName = '" & Replace(mvarFieldName, "'", "''") & "' "
        ' Matches only while the stored code still equals the code being cancelled; if another
        ' code has been issued since, no row is found and the cancel fails.
        strSQL = strSQL & "AND FieldCode = '" & Replace(mvarFieldCode, "'", "''") & "' "

    End Sub

    '****************************************************************
    '   機能      :SQL文の作成処理(UPDATE)
    '   返り      :無し
    '   機能説明  :テーブルのデータを更新するSQL文を作成する
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblMakeSqlUpdate(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")


        strTitle = "CodeSaibanﾃｰﾌﾞﾙ更新処理(clsTblS_CodeSaiban::ExecuteUpdate)"
        strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

        strSQL = ""

        strSQL = strSQL & "UPDATE CodeSaiban SET "
        strSQL = strSQL & "FieldKbn =  " & mvarFieldKbn & " , "
        strSQL = strSQL & "FieldLength =  " & mvarFieldLength & " , "
        strSQL = strSQL & "FieldCode = '" & Replace(mvarFieldCode, "'", "''") & "', "
        strSQL = strSQL & "FieldCodeSeq =  " & mvarFieldCodeSeq & "  "
        strSQL = strSQL & "WHERE "
        ' Unlike the CodeSaiban update below, this overwrites the row for FieldName whatever its
        ' current code is.
        strSQL = strSQL & "FieldName = '" & Replace(mvarFieldName, "'", "''") & "' "


    End Sub

    '****************************************************************
    '   機能      :SQL文の作成処理(UPDATE)
    '   返り      :無し
    '   機能説明  :テーブルのデータを更新するSQL文を作成する
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblMakeSqlUpdateCodeSaiban(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")


        strTitle = "CodeSaibanﾃｰﾌﾞﾙ更新処理(clsTblS_CodeSaiban::ExecuteUpdateCodeSaiban)"
        strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

        strSQL = ""

        strSQL = strSQL & "UPDATE CodeSaiban SET "
        strSQL = strSQL & "FieldKbn =  " & mvarFieldKbn & " , "
        strSQL = strSQL & "FieldLength =  " & mvarFieldLength & " , "
        strSQL = strSQL & "FieldCode = '" & Replace(mvarFieldCode, "'", "''") & "', "
        strSQL = strSQL & "FieldCodeSeq =  " & mvarFieldCodeSeq & "  "
        strSQL = strSQL & "WHERE "
        strSQL = strSQL & "FieldName = '" & Replace(mvarFieldName, "'", "''") & "' "

        ' The guard follows the numbering kind: kind 0 keeps its counter inside the text code, so
        ' the old code is compared; any other kind compares the old numeric sequence.
        If mvarFieldKbn = 0 Then
            '採番区分=0
            strSQL = strSQL & "AND "
            strSQL = strSQL & "FieldCode = '" & Replace(mvarOldFieldCode, "'", "''") & "' "
        Else
            '採番区分=0以外
            strSQL = strSQL & "AND "
            strSQL = strSQL & "FieldCodeSeq =  " & mvarOldFieldCodeSeq & " "
        End If

    End Sub

    '****************************************************************
    '   機能      :SQL文の作成処理(INSERT)
    '   返り      :無し
    '   機能説明  :テーブルにデータを追加するSQL文を作成する
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblMakeSqlInsert(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")


        strTitle = "CodeSaibanﾃｰﾌﾞﾙ追加処理(clsTblS_CodeSaiban::ExecuteInsert)"
        strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

        strSQL = ""

        ' No column list is given, so the values must follow the table's column order: FieldName,
        ' FieldKbn, FieldLength, FieldCode, FieldCodeSeq.
        strSQL = strSQL & "INSERT INTO CodeSaiban VALUES ("
        strSQL = strSQL & "'" & Replace(mvarFieldName, "'", "''") & "', "
        strSQL = strSQL & " " & mvarFieldKbn & " , "
        strSQL = strSQL & " " & mvarFieldLength & " , "
        strSQL = strSQL & "'" & Replace(mvarFieldCode, "'", "''") & "', "
        strSQL = strSQL & " " & mvarFieldCodeSeq & " ) "

    End Sub


    '****************************************************************
    '   機能      :SQL文の作成処理(DELETE)
    '   返り      :無し
    '   機能説明  :テーブルのデータを削除するSQL文を作成する
    '   備考      :
    '****************************************************************

    Protected Overrides Sub subTblMakeSqlDelete(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")


        strTitle = "CodeSaibanﾃｰﾌﾞﾙ削除処理(clsTblS_CodeSaiban::ExecuteDelete)"
        strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

        strSQL = ""

        strSQL = strSQL & "DELETE FROM CodeSaiban "
        strSQL = strSQL & "WHERE "
        ' Removes every row with this FieldName.
        strSQL = strSQL & "FieldName = '" & Replace(mvarFieldName, "'", "''") & "' "

    End Sub


    '****************************************************************
    '   機能      :コードの採番処理
    '   引数      :なし
    '              
    '   返り      :True    正常終了
    '              False   異常終了
    '   機能説明  :コードの採番処理
    '****************************************************************

    Public Function ExecuteCodeSaiban() As Boolean
        Dim intRetryCnt As Integer

        ' Counts failed guarded updates; one first attempt plus up to 10 retries, so 11 tries in
        ' all before giving up.
        intRetryCnt = 0

' Each retry rereads the row, so the next code is computed from whatever the other writer stored.
SAIBAN_RETRY:

        '初期値セット
        ExecuteCodeSaiban = True

        'データ取得
        If ExecuteSelect(True) = False Then
            ExecuteCodeSaiban = False
            Exit Function
        End If


        ' No row for this FieldName means there is no counter to advance.
        If mvarExecuteRows = 0 Then
            ExecuteCodeSaiban = False
            Exit Function
        End If

        If funbleFeildCodeSaiban() = False Then
            ExecuteCodeSaiban = False
            Exit Function
        End If


        If ExecuteUpdateCodeSaiban() = False Then
            ExecuteCodeSaiban = False
            Exit Function
        End If

        ' Zero affected rows means the stored code changed between the read and the update, so the
        ' computed code was not issued.
        If mvarExecuteRows = 0 Then

            intRetryCnt = intRetryCnt + 1

            ' Example: after the 10th retry also updates nothing, the count becomes 11, and the
            ' function returns False with FieldCode still holding a code that was never stored.
            If intRetryCnt <= 10 Then
                GoTo SAIBAN_RETRY
            Else
                ExecuteCodeSaiban = False
            End If
        Else
            ExecuteCodeSaiban = True
        End If
    End Function

    '****************************************************************
    '   機能      :コードの採番キャンセル処理
    '   引数      :なし
    '              
    '   返り      :True    正常終了
    '              False   異常終了
    '   機能説明  :コードの採番キャンセル処理
    '****************************************************************

    Public Function ExecuteCodeSaibanCancel() As Boolean

        'データ取得
        If ExecuteSelectSaibanCancel(True) = False Then
            ExecuteCodeSaibanCancel = False
            Exit Function
        End If


        If mvarExecuteRows = 0 Then
            ExecuteCodeSaibanCancel = False
            Exit Function
        End If

        ' The stored code steps back by one, so the code just issued is issued again next time.
        Dim intTempCode As Integer
        If mvarFieldKbn = 0 Then
            ' As when issuing, only the rightmost FieldLength characters are read as the number.
            If gfunOplChgLong(Microsoft.VisualBasic.Right(mvarFieldCode, mvarFieldLength), intTempCode, Integer.MinValue, Integer.MaxValue) <> RETURN_NUM.RET_NUM_OK Then
                ExecuteCodeSaibanCancel = False
                Exit Function
            End If
            ' Example: FieldLength 5 and code "00043" give 43, then 42, formatted as "00042".
            mvarFieldCode = Microsoft.VisualBasic.Format(intTempCode - 1, funstrGetFormatString())
        Else
            mvarFieldCodeSeq = mvarFieldCodeSeq - 1
            ' With an empty format the sequence is written as plain digits, for example 42 becomes
            ' "42".
            mvarFieldCode = Microsoft.VisualBasic.Format(mvarFieldCodeSeq, "")
        End If

        If ExecuteUpdateCodeSaiban() = False Then
            ExecuteCodeSaibanCancel = False
            Exit Function
        End If

        ' Exactly one updated row is required; zero means the code changed after it was read.
        If mvarExecuteRows <> 1 Then
            ExecuteCodeSaibanCancel = False
            Exit Function
        Else
            ExecuteCodeSaibanCancel = True
        End If

    End Function


    Private Function funbleFeildCodeSaiban() As Boolean

        Dim intTempCode As Integer
        Dim strFormat As String

        intTempCode = 0
        strFormat = ""
        ' Kind 0 keeps the counter as the text code itself.
        If mvarFieldKbn = 0 Then
            ' Example: FieldLength 5 and FieldCode "00042" read "00042" as 42; a value that does
            ' not parse as a whole number stops numbering.
            If gfunOplChgLong(Microsoft.VisualBasic.Right(mvarFieldCode, mvarFieldLength), intTempCode, Integer.MinValue, Integer.MaxValue) <> RETURN_NUM.RET_NUM_OK Then
                funbleFeildCodeSaiban = False
                Exit Function
            End If

            strFormat = funstrGetFormatString()

            ' 42 becomes 43, formatted below as "00043"; at 99999 the result is "100000", because
            ' zero placeholders set a minimum width and do not cut digits.
            intTempCode = intTempCode + 1
        Else
            ' Other kinds count in FieldCodeSeq, which is advanced here before the name check, and
            ' the code text is written with an empty format, for example 43 becomes "43".
            intTempCode = mvarFieldCodeSeq + 1
            mvarFieldCodeSeq = intTempCode
        End If

        ' Only the name "MyDataID" gets a new code; any other name returns False without setting
        ' FieldCode.
        Select Case mvarFieldName

            Case "MyDataID"
                mvarFieldCode = Microsoft.VisualBasic.Format(intTempCode, strFormat)

            Case Else
                funbleFeildCodeSaiban = False
                Exit Function

        End Select

        funbleFeildCodeSaiban = True

    End Function


    Private Function funstrGetFormatString() As String


        Dim intTempCode As Integer
        Dim strFormat As String

        intTempCode = 0
        strFormat = ""

        ' One "0" per character of FieldLength, for example 5 gives "00000"; a length of 0 or less
        ' gives "", which formats the number without padding.
        For intTempCode = 1 To mvarFieldLength
            strFormat = strFormat & "0"
        Next


        funstrGetFormatString = strFormat

    End Function


End Class
