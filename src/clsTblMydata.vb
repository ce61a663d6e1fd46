' Holds one row of the t_metabolic2 table in its fields, and a keyed Collection of such rows for
' list use. The protected overrides build the SQL text, plus a title and error string, for select,
' count, update, insert, delete and delete-all, all driven by the current field values.
' funGetDataset and funGetDatasetFromTo read several rows into the collection, numbering each one
' from the shared gstrGridNumber counter. funbleUpdateData writes the collection back by deleting
' rows through this instance and inserting each item through a second instance, so MyDataID must
' be set before any statement that filters on it.
Option Strict Off
Option Explicit On
Public Class clsTblMydata
	Inherits clsCommTblDB
	
	''' <summary>
	''' Row number taken from gstrGridNumber by the load methods; it is never read from or written
	''' to the table.
	''' </summary>
	Private mvarKey As Long
	''' <summary>
	''' Used as the WHERE filter by the select, update and delete statements; the insert statement
	''' leaves it out.
	''' </summary>
	Private mvarMyDataID As Long
	Private mvarHiduke As String
	Private mvarTaijyuu As Single
	Private mvarBMI As Single
	Private mvarTaisibou As Single
	Private mvarKetuatu_ue As Long
	Private mvarKetuatu_sita As Long
	Private mvarKettouti As Long
	Private mvarHemogurobin As Single
	Private mvarSessyu_cal As Long
	Private mvarSyouhi_cal As Long
	Private mvarNikki_Comment As String

	''' <summary>
	''' Filled by the load methods with new clsTblMydata objects, keyed by the text of their grid
	''' number, and read by the update path in funbleUpdateData.
	''' </summary>
	Private mobjTblMydata As New Collection
	
	Private Sub Class_Initialize_Renamed()
		subTblInitialize()
	End Sub
	
	''' <summary>
	''' The base constructor runs first, then the field reset, so a new object starts with zeros and
	''' empty strings.
	''' </summary>
	Public Sub New()
		MyBase.New()
		Class_Initialize_Renamed()
	End Sub
	
	Private Sub Class_Terminate_Renamed()
		
	End Sub
	
	Public Property Key() As Long
		Get
			Key = mvarKey
			Exit Property
		End Get
		Set(ByVal Value As Long)
			mvarKey = Value
			
		End Set
	End Property
	
	
	Public Property MyDataID() As Long
		Get
			MyDataID = mvarMyDataID
			Exit Property
		End Get
		Set(ByVal Value As Long)
			mvarMyDataID = Value
			
		End Set
	End Property
	
	Public Property Hiduke() As String
		Get
			Hiduke = mvarHiduke
			Exit Property
		End Get
		Set(ByVal Value As String)
			mvarHiduke = Value
			
		End Set
	End Property
	
	Public Property Taijyuu() As Single
		Get
			Taijyuu = mvarTaijyuu
			Exit Property
		End Get
		Set(ByVal Value As Single)
			mvarTaijyuu = Value
			
		End Set
	End Property
	
	Public Property BMI() As Single
		Get
			BMI = mvarBMI
			Exit Property
		End Get
		Set(ByVal Value As Single)
			mvarBMI = Value
			
		End Set
	End Property
	
	Public Property Taisibou() As Single
		Get
			Taisibou = mvarTaisibou
			Exit Property
		End Get
		Set(ByVal Value As Single)
			mvarTaisibou = Value
			
		End Set
	End Property

	Public Property Ketuatu_ue() As Long
		Get
			Ketuatu_ue = mvarKetuatu_ue
			Exit Property
		End Get
		Set(ByVal Value As Long)
			mvarKetuatu_ue = Value
			
		End Set
	End Property
	Public Property Ketuatu_sita() As Long
		Get
			Ketuatu_sita = mvarKetuatu_sita
			Exit Property
		End Get
		Set(ByVal Value As Long)
			mvarKetuatu_sita = Value
			
		End Set
	End Property
	Public Property Kettouti() As Long
		Get
			Kettouti = mvarKettouti
			Exit Property
		End Get
		Set(ByVal Value As Long)
			mvarKettouti = Value
			
		End Set
	End Property
	Public Property Hemogurobin() As Single
		Get
			Hemogurobin = mvarHemogurobin
			Exit Property
		End Get
		Set(ByVal Value As Single)
			mvarHemogurobin = Value
			
		End Set
	End Property
	Public Property Sessyu_cal() As Long
		Get
			Sessyu_cal = mvarSessyu_cal
			Exit Property
		End Get
		Set(ByVal Value As Long)
			mvarSessyu_cal = Value
			
		End Set
	End Property
	Public Property Syouhi_cal() As Long
		Get
			Syouhi_cal = mvarSyouhi_cal
			Exit Property
		End Get
		Set(ByVal Value As Long)
			mvarSyouhi_cal = Value
			
		End Set
	End Property
	Public Property Nikki_Comment() As String
		Get
			Nikki_Comment = mvarNikki_Comment
			Exit Property
		End Get
		Set(ByVal Value As String)
			mvarNikki_Comment = Value
			
		End Set
	End Property
	
	''' <summary>
	''' Set replaces the whole collection object, so later loads clear and fill whichever collection
	''' was assigned.
	''' </summary>
	Public Property objTblMydata() As Collection
		Get
			objTblMydata = mobjTblMydata
			Exit Property
		End Get
		Set(ByVal Value As Collection)
			mobjTblMydata = Value
			
		End Set
	End Property
	
	''' <summary>
	''' Resets every field except the collection, so rows already loaded survive a reset.
	''' </summary>
	Protected Overrides Sub subTblInitialize()
		
		'フィールドプロパティを初期化する
		mvarKey = 0
		mvarMyDataID = 0
		mvarHiduke = ""
		mvarTaijyuu = 0
		mvarBMI = 0
		mvarTaisibou = 0
		mvarKetuatu_ue = 0
		mvarKetuatu_sita = 0
		mvarKettouti = 0
		mvarHemogurobin = 0
		mvarSessyu_cal = 0
		mvarSyouhi_cal = 0
		mvarNikki_Comment = ""

	End Sub
	
	Protected Overrides Sub subTblMakeSqlSelect(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")

		strTitle = "ﾃｰﾌﾞﾙ取得処理(clsTblMydata::ExecuteSelect)"
		strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbNewLine
		
		'SQL文を編集する
		strSQL = ""
		strSQL = "SELECT * FROM t_metabolic2 "
		strSQL = strSQL & "WHERE "
		' With MyDataID 5 the text is "SELECT * FROM t_metabolic2 WHERE MyDataID = 5 ", so set
		' MyDataID before running a select.
		strSQL = strSQL & "MyDataID = " & mvarMyDataID & " "
		
	End Sub
	
	''' <summary>
	''' Copies the current reader row into this instance's own fields; DBNull becomes 0 or an empty
	''' string, and Key is left unchanged.
	''' </summary>
	Protected Overrides Sub subExecuteSelectDataSet(ByRef sdr As System.Data.OleDb.OleDbDataReader)
		
		'データをセット
		mvarMyDataID = Trim(IIf(IsDBNull(sdr("MyDataID")) = True, 0, sdr("MyDataID")))
		mvarHiduke = Trim(IIf(IsDBNull(sdr("Hiduke")) = True, "", sdr("Hiduke")))
		mvarTaijyuu = Trim(IIf(IsDBNull(sdr("Taijyuu")) = True, 0, sdr("Taijyuu")))
		mvarBMI = Trim(IIf(IsDBNull(sdr("BMI")) = True, 0, sdr("BMI")))
		mvarTaisibou = Trim(IIf(IsDBNull(sdr("Taisibou")) = True, 0, sdr("Taisibou")))
		mvarKetuatu_ue = Trim(IIf(IsDBNull(sdr("Ketuatu_ue")) = True, 0, sdr("Ketuatu_ue")))
		mvarKetuatu_sita = Trim(IIf(IsDBNull(sdr("Ketuatu_sita")) = True, 0, sdr("Ketuatu_sita")))
		mvarKettouti = Trim(IIf(IsDBNull(sdr("Kettouti")) = True, 0, sdr("Kettouti")))
		mvarHemogurobin = Trim(IIf(IsDBNull(sdr("Hemogurobin")) = True, 0, sdr("Hemogurobin")))
		mvarSessyu_cal = Trim(IIf(IsDBNull(sdr("Sessyu_cal")) = True, 0, sdr("Sessyu_cal")))
		mvarSyouhi_cal = Trim(IIf(IsDBNull(sdr("Syouhi_cal")) = True, 0, sdr("Syouhi_cal")))
		mvarNikki_Comment = Trim(IIf(IsDBNull(sdr("Nikki_Comment")) = True, "", sdr("Nikki_Comment")))

	End Sub
	
	Protected Overrides Sub subTblMakeSqlSelectCount(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		
		' Counts every row in the table, because no WHERE clause is added.
		strTitle = "ﾃｰﾌﾞﾙ登録件数取得(clsTblMydata::ExecuteSelectCount)"
		strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbNewLine
		
		'SQL文を編集する
		strSQL = ""
		strSQL = "SELECT COUNT(*) AS Cnt FROM t_metabolic2 "
		
	End Sub
	
	
	Protected Overrides Sub subTblMakeSqlUpdate(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		
		strTitle = "ﾃｰﾌﾞﾙ更新処理(clsTblMydata::ExecuteUpdate)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine
		
		'SQL文を編集する
		strSQL = ""
		' Every column except MyDataID is overwritten from the fields, and only the row whose
		' MyDataID matches is changed.
		strSQL = strSQL & "UPDATE t_metabolic2 SET "
		' Single quotes are doubled so text stays inside the literal, for example it's becomes
		' 'it''s'.
		strSQL = strSQL & "Hiduke = '" & Replace(mvarHiduke, "'", "''") & "', "
		' Numbers are joined with their default string form without quotes, so a Single of 65.5 is
		' written as 65.5.
		strSQL = strSQL & "Taijyuu =  " & mvarTaijyuu & " , "
		strSQL = strSQL & "BMI =  " & mvarBMI & " , "
		strSQL = strSQL & "Taisibou =  " & mvarTaisibou & " , "
		strSQL = strSQL & "Ketuatu_ue =  " & mvarKetuatu_ue & " , "
		strSQL = strSQL & "Ketuatu_sita =  " & mvarKetuatu_sita & " , "
		strSQL = strSQL & "Kettouti =  " & mvarKettouti & " , "
		strSQL = strSQL & "Hemogurobin =  " & mvarHemogurobin & " , "
		strSQL = strSQL & "Sessyu_cal =  " & mvarSessyu_cal & " , "
		strSQL = strSQL & "Syouhi_cal =  " & mvarSyouhi_cal & " , "
		strSQL = strSQL & "Nikki_Comment = '" & Replace(mvarNikki_Comment, "'", "''") & "' "
		strSQL = strSQL & "WHERE "
		strSQL = strSQL & "MyDataID = " & mvarMyDataID
		
	End Sub
	Protected Overrides Sub subTblMakeSqlInsert(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		
		strTitle = "ﾃｰﾌﾞﾙ追加処理(clsTblMydata::ExecuteInsert)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

		'SQL文を編集する
		strSQL = ""
		' MyDataID is not in the column list, so this statement never sets it; any value comes
		' from the table's own definition.
		strSQL = strSQL & "INSERT INTO t_metabolic2 ( "
		strSQL = strSQL & "Hiduke, "
		strSQL = strSQL & "Taijyuu, "
		strSQL = strSQL & "BMI, "
		strSQL = strSQL & "Taisibou, "
		strSQL = strSQL & "Ketuatu_ue,"
		strSQL = strSQL & "Ketuatu_sita, "
		strSQL = strSQL & "Kettouti, "
		strSQL = strSQL & "Hemogurobin, "
		strSQL = strSQL & "Sessyu_cal, "
		strSQL = strSQL & "Syouhi_cal, "
		strSQL = strSQL & "Nikki_Comment "
		strSQL = strSQL & ") VALUES ("
		strSQL = strSQL & "'" & Replace(mvarHiduke, "'", "''") & "', "
		strSQL = strSQL & " " & mvarTaijyuu & " , "
		strSQL = strSQL & " " & mvarBMI & " , "
		strSQL = strSQL & " " & mvarTaisibou & " , "
		strSQL = strSQL & " " & mvarKetuatu_ue & " , "
		strSQL = strSQL & " " & mvarKetuatu_sita & " , "
		strSQL = strSQL & " " & mvarKettouti & " , "
		strSQL = strSQL & " " & mvarHemogurobin & " , "
		strSQL = strSQL & " " & mvarSessyu_cal & " , "
		strSQL = strSQL & " " & mvarSyouhi_cal & " , "
		' The value list follows the same order as the column list above, so the two lists must
		' change together.
		strSQL = strSQL & "'" & Replace(mvarNikki_Comment, "'", "''") & "') "
		
	End Sub
	
	Protected Overrides Sub subTblMakeSqlDelete(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		
		strTitle = "ﾃｰﾌﾞﾙ削除処理(clsTblMydata::ExecuteDelete)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

		'SQL文を編集する
		strSQL = ""
		' Removes only the rows that match the current MyDataID.
		strSQL = strSQL & "DELETE FROM t_metabolic2 "
		strSQL = strSQL & "WHERE "
		strSQL = strSQL & "MyDataID = " & mvarMyDataID
		
	End Sub
	Protected Overrides Sub subTblMakeSqlDeleteAll(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		
		strTitle = "ﾃｰﾌﾞﾙ削除処理(clsTblMydata::ExecuteDeleteAll)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

		'SQL文を編集する
		strSQL = ""
		' No WHERE clause, so every row in the table is removed.
		strSQL = strSQL & "DELETE FROM t_metabolic2 "
		
	End Sub
	
	''' <summary>
	''' Loads every row ordered by Hiduke into the collection and returns False if any step raises
	''' an error.
	''' </summary>
	Function funGetDataset() As Boolean

		Dim rtn_value As Boolean
		rtn_value = True


		Dim cmd As System.Data.OleDb.OleDbCommand
		Dim sdr As System.Data.OleDb.OleDbDataReader
		Dim strTitle As String
		Dim strError As String
		Dim strSQL As String

		Dim TblMydata As clsTblMydata

		'タイトルとエラーメッセージを設定
		strTitle = "ﾃｰﾌﾞﾙ取得処理(clsTblMydata::funGetDataset)"
		strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbNewLine

		' From here any run-time error jumps to Err_Renamed, which reports it and then runs the
		' same cleanup.
		On Error GoTo Err_Renamed

		'SQL文を作成（データセット）
		strSQL = ""
		strSQL = strSQL & "SELECT * "
		strSQL = strSQL & "FROM("
		strSQL = strSQL & "t_metabolic2"
		strSQL = strSQL & ") "

		strSQL = strSQL & "ORDER BY Hiduke"

		cmd = New System.Data.OleDb.OleDbCommand(strSQL, mvarDatabase.Cn)

		' The reader is opened before the collection is cleared, so a failed query leaves the
		' earlier rows in place.
		sdr = cmd.ExecuteReader

		'保存対象コレクションをクリア
		mobjTblMydata.Clear()

		'１レコードずつ取得
		Do Until sdr.Read = False

			'インスタンス生成
			TblMydata = New clsTblMydata

			'データの格納
			TblMydata.Key = CLng(gstrGridNumber)
			' IIf evaluates both branches, so the column is read twice; DBNull becomes 0, or an
			' empty string for the text columns.
			TblMydata.MyDataID = IIf(IsDBNull(sdr("MyDataID")) = True, 0, sdr("MyDataID"))
			TblMydata.Hiduke = IIf(IsDBNull(sdr("Hiduke")) = True, "", sdr("Hiduke"))
			TblMydata.Taijyuu = IIf(IsDBNull(sdr("Taijyuu")) = True, 0, sdr("Taijyuu"))
			TblMydata.BMI = IIf(IsDBNull(sdr("BMI")) = True, 0, sdr("BMI"))
			TblMydata.Taisibou = IIf(IsDBNull(sdr("Taisibou")) = True, 0, sdr("Taisibou"))
			TblMydata.Ketuatu_ue = IIf(IsDBNull(sdr("Ketuatu_ue")) = True, 0, sdr("Ketuatu_ue"))
			TblMydata.Ketuatu_sita = IIf(IsDBNull(sdr("Ketuatu_sita")) = True, 0, sdr("Ketuatu_sita"))
			TblMydata.Kettouti = IIf(IsDBNull(sdr("Kettouti")) = True, 0, sdr("Kettouti"))
			TblMydata.Hemogurobin = IIf(IsDBNull(sdr("Hemogurobin")) = True, 0, sdr("Hemogurobin"))
			TblMydata.Sessyu_cal = IIf(IsDBNull(sdr("Sessyu_cal")) = True, 0, sdr("Sessyu_cal"))
			TblMydata.Syouhi_cal = IIf(IsDBNull(sdr("Syouhi_cal")) = True, 0, sdr("Syouhi_cal"))
			TblMydata.Nikki_Comment = IIf(IsDBNull(sdr("Nikki_Comment")) = True, "", sdr("Nikki_Comment"))

			' gstrGridNumber is never reset here, so keys continue from the previous load; reusing
			' a key already in the collection raises an error and ends the load at Err_Renamed.
			mobjTblMydata.Add(TblMydata, gstrGridNumber)

			TblMydata = Nothing

			' If the counter is 3, this row gets Key 3 and collection key "3", and the next row
			' gets 4.
			gstrGridNumber = gstrGridNumber + 1

		Loop

Exit_Renamed:
		' Errors are ignored from here, so closing a reader or command that was never created,
		' such as after a failed ExecuteReader, does not raise again.
		On Error Resume Next


		'データセットを閉じる
		sdr.Close()

		'コマンドを後始末する
		cmd.Dispose()
		cmd = Nothing

		funGetDataset = rtn_value

		Exit Function

Err_Renamed:
		' Reports through this instance's database object, then Resume clears the error and jumps
		' back to the cleanup.
		mvarDatabase.DBErrMessage(strTitle, strError)

		rtn_value = False

		Resume Exit_Renamed

	End Function

	''' <summary>
	''' Works like funGetDataset but keeps only rows whose Hiduke lies between strFrom and strTo.
	''' </summary>
	Function funGetDatasetFromTo(ByVal strFrom As String, ByVal strTo As String) As Boolean
		
		Dim rtn_value As Boolean
		rtn_value = True

		
		Dim cmd As System.Data.OleDb.OleDbCommand
		Dim sdr As System.Data.OleDb.OleDbDataReader
		Dim strTitle As String
		Dim strError As String
		Dim strSQL As String

		Dim TblMydata As clsTblMydata
		
		'タイトルとエラーメッセージを設定
		strTitle = "ﾃｰﾌﾞﾙ取得処理(clsTblMydata::funGetDatasetFromTo)"
		strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbNewLine
		
		On Error GoTo Err_Renamed

		'SQL文を作成（データセット）
		strSQL = ""
		strSQL = strSQL & "SELECT * "
		strSQL = strSQL & " FROM(t_metabolic2) "
		' BETWEEN includes both ends, and the bounds are compared with Hiduke as quoted text, with
		' any quotes doubled.
		strSQL = strSQL & " where Hiduke between '" & Replace(strFrom, "'", "''") & "' and '" & Replace(strTo, "'", "''") & "'"
		strSQL = strSQL & " ORDER BY Hiduke"
		
		cmd = New System.Data.OleDb.OleDbCommand(strSQL, mvarDatabase.Cn)
		
		sdr = cmd.ExecuteReader
		
		'保存対象コレクションをクリア
		mobjTblMydata.Clear()

		'１レコードずつ取得
		Do Until sdr.Read = False

			'インスタンス生成
			TblMydata = New clsTblMydata

			'データの格納
			TblMydata.Key = CLng(gstrGridNumber)
			TblMydata.MyDataID = IIf(IsDBNull(sdr("MyDataID")) = True, 0, sdr("MyDataID"))
			TblMydata.Hiduke = IIf(IsDBNull(sdr("Hiduke")) = True, "", sdr("Hiduke"))
			TblMydata.Taijyuu = IIf(IsDBNull(sdr("Taijyuu")) = True, 0, sdr("Taijyuu"))
			TblMydata.BMI = IIf(IsDBNull(sdr("BMI")) = True, 0, sdr("BMI"))
			TblMydata.Taisibou = IIf(IsDBNull(sdr("Taisibou")) = True, 0, sdr("Taisibou"))
			TblMydata.Ketuatu_ue = IIf(IsDBNull(sdr("Ketuatu_ue")) = True, 0, sdr("Ketuatu_ue"))
			TblMydata.Ketuatu_sita = IIf(IsDBNull(sdr("Ketuatu_sita")) = True, 0, sdr("Ketuatu_sita"))
			TblMydata.Kettouti = IIf(IsDBNull(sdr("Kettouti")) = True, 0, sdr("Kettouti"))
			TblMydata.Hemogurobin = IIf(IsDBNull(sdr("Hemogurobin")) = True, 0, sdr("Hemogurobin"))
			TblMydata.Sessyu_cal = IIf(IsDBNull(sdr("Sessyu_cal")) = True, 0, sdr("Sessyu_cal"))
			TblMydata.Syouhi_cal = IIf(IsDBNull(sdr("Syouhi_cal")) = True, 0, sdr("Syouhi_cal"))
			TblMydata.Nikki_Comment = IIf(IsDBNull(sdr("Nikki_Comment")) = True, "", sdr("Nikki_Comment"))

			mobjTblMydata.Add(TblMydata, gstrGridNumber)

			TblMydata = Nothing

			gstrGridNumber = gstrGridNumber + 1

		Loop
		
Exit_Renamed: 
		On Error Resume Next
		
		
		'データセットを閉じる
		sdr.Close()
		
		'コマンドを後始末する
		cmd.Dispose()
		cmd = Nothing
		
		funGetDatasetFromTo = rtn_value
		
		Exit Function
		
Err_Renamed: 
		mvarDatabase.DBErrMessage(strTitle, strError)
		
		rtn_value = False
		
		Resume Exit_Renamed
		
	End Function
	
	''' <summary>
	''' Writes this instance's state back using intTableUpdateMode; any mode other than the two
	''' handled returns False without touching the table.
	''' </summary>
	Public Function funbleUpdateData(ByRef intTableUpdateMode As Short) As Boolean

		Dim strTitle As String
		Dim strError As String

		Dim strSQL As String

		Dim blnResult As Boolean

		blnResult = True

		' Clears any earlier error handler before the local one is installed.
		On Error GoTo 0

		'タイトルとエラーメッセージを設定
		strTitle = "ﾃｰﾌﾞﾙ更新処理(clsTblMydata::funbleUpdateData)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbNewLine

		On Error GoTo Err_Renamed

		strSQL = ""

		'データベースクラス生成
		Dim objTblMydata As clsTblMydata
		' A separate instance carries each row's values, so this instance's own fields and
		' collection are not overwritten while the loop runs.
		objTblMydata = New clsTblMydata

		'データベースへ接続
		objTblMydata.Connection = gfundbCommGetDatabase()

		' In update mode, ExecuteDeleteAll runs on this instance first and the inserts only start
		' if it succeeds.
		Select Case intTableUpdateMode
			Case C_Sql_Update
				
				'コレクション内のライン履歴更新
				If Not ExecuteDeleteAll() Then
					blnResult = False

				Else
					Dim item As clsTblMydata
					' Each item's values are copied into the helper, one insert per item, in the
					' collection's order.
					For Each item In mobjTblMydata
						' Every insert gets this instance's MyDataID rather than the item's,
						' though the insert text does not use it.
						objTblMydata.MyDataID = mvarMyDataID
						objTblMydata.Hiduke = item.Hiduke
						objTblMydata.Taijyuu = item.Taijyuu
						objTblMydata.BMI = item.BMI
						objTblMydata.Taisibou = item.Taisibou
						objTblMydata.Ketuatu_ue = item.Ketuatu_ue
						objTblMydata.Ketuatu_sita = item.Ketuatu_sita
						objTblMydata.Kettouti = item.Kettouti
						objTblMydata.Hemogurobin = item.Hemogurobin
						objTblMydata.Sessyu_cal = item.Sessyu_cal
						objTblMydata.Syouhi_cal = item.Syouhi_cal
						objTblMydata.Nikki_Comment = item.Nikki_Comment

						' Stops at the first failed insert; rows inserted before it stay in the
						' table.
						If Not objTblMydata.ExecuteInsert Then
							blnResult = False
							Exit For
						End If

					Next item

				End If

			Case C_Sql_Delete
				
				' ExecuteDelete runs first on this instance, then again on the helper with the
				' same MyDataID, and either failure makes the result False.
				If Not ExecuteDelete() Then
					blnResult = False
				Else
					objTblMydata.MyDataID = mvarMyDataID
					If Not objTblMydata.ExecuteDelete() Then
						blnResult = False
					End If
				End If

			Case Else
				blnResult = False

		End Select


Exit_Renamed:
		' Errors are ignored from here so that returning the result cannot raise again.
		On Error Resume Next

		funbleUpdateData = blnResult

		Exit Function

Err_Renamed:
		' An error from the helper is reported through this instance's database object, not the
		' helper's.
		mvarDatabase.DBErrMessage(strTitle, strError)

		blnResult = False

		Resume Exit_Renamed

	End Function
End Class
