Option Strict Off
Option Explicit On
''' <summary>
''' Holds one row of table t_metabolic1, keyed by the integer ID, and overrides the base-class hooks
''' so each one returns its SQL text, title and error message through ByRef parameters. The columns
''' are written by two separate UPDATE statements: the profile set (Namae, Seibetu, Shintyou,
''' Passwd, Age) and the period/target set (KikanFrom, KikanTo, MokuhyoWeight).
''' </summary>
Public Class clsTblKihonJyohou
	Inherits clsCommTblDB
	
	''' <summary>
	''' Key of the row; the SELECT, both UPDATEs and the DELETE all filter on it, and it is
	''' concatenated into the SQL without quotes.
	''' </summary>
	Private mvarID As Integer 'ID
	Private mvarNamae As String '名前
	Private mvarSeibetu As String '性別
	Private mvarShintyou As String '身長
	Private mvarPasswd As String 'パスワード
	Private mvarAge As String '年齢
	''' <summary>
	''' KikanFrom and KikanTo are only written by subTblMakeSqlUpdate2; neither the INSERT nor the
	''' first UPDATE includes them.
	''' </summary>
	Private mvarKikanFrom As String
	Private mvarKikanTo As String
	''' <summary>
	''' A Single, so subTblMakeSqlUpdate2 concatenates it into the SQL as a bare number rather than
	''' a quoted string.
	''' </summary>
	Private mvarMokuhyoWeight As Single '目標体重
	
	''' <summary>
	''' Items read by funbleUpdateData and funbleUpdateData2 through For Each with a
	''' clsTblKihonJyohou loop variable; an element of another type raises a cast error, which lands
	''' in errRtn.
	''' </summary>
	Private mobjTblKihonJyohou As New Collection 'Collection
	
	
	Private Sub Class_Initialize_Renamed()
		'●機能
		'　クラス初期化時に呼ばれる。
		'　テーブルの初期化処理をする。
		
		'２．テーブルの初期化処理
		Call subTblInitialize()
	End Sub
	
	''' <summary>
	''' Runs the base constructor first, then resets the fields, so a new object starts with ID 0,
	''' empty strings and weight 0.
	''' </summary>
	Public Sub New()
		MyBase.New()
		Class_Initialize_Renamed()
	End Sub
	
	Private Sub Class_Terminate_Renamed()
		'●機能
		'　クラスの終了処理時に呼ばれる。
		'　変数に何かオブジェクトをセットしていたが終了処理を行う。
	End Sub
	
	Public Property ID() As Integer
		Get
			'２．プロパティ値を返す
			ID = mvarID
		End Get
		Set(ByVal Value As Integer)
			'１．プロパティ値を設定する
			mvarID = Value
		End Set
	End Property
	
	Public Property Namae() As String
		Get
			'２．プロパティ値を返す
			Namae = mvarNamae
		End Get
		Set(ByVal Value As String)
			'１．プロパティ値を設定する
			mvarNamae = Value
		End Set
	End Property
	
	Public Property Seibetu() As String
		Get
			'２．プロパティ値を返す
			Seibetu = mvarSeibetu
		End Get
		Set(ByVal Value As String)
			'１．プロパティ値を設定する
			mvarSeibetu = Value
		End Set
	End Property
	
	Public Property Shintyou() As String
		Get
			'２．プロパティ値を返す
			Shintyou = mvarShintyou
		End Get
		Set(ByVal Value As String)
			'１．プロパティ値を設定する
			mvarShintyou = Value
		End Set
	End Property
	
	Public Property Passwd() As String
		Get
			'２．プロパティ値を返す
			Passwd = mvarPasswd
		End Get
		Set(ByVal Value As String)
			'１．プロパティ値を設定する
			mvarPasswd = Value
		End Set
	End Property
	
	Public Property Age() As String
		Get
			'２．プロパティ値を返す
			Age = mvarAge
		End Get
		Set(ByVal Value As String)
			'１．プロパティ値を設定する
			mvarAge = Value
		End Set
	End Property
	
	Public Property KikanFrom() As String
		Get
			'２．プロパティ値を返す
			KikanFrom = mvarKikanFrom
		End Get
		Set(ByVal Value As String)
			'１．プロパティ値を設定する
			mvarKikanFrom = Value
		End Set
	End Property
	
	Public Property KikanTo() As String
		Get
			'２．プロパティ値を返す
			KikanTo = mvarKikanTo
		End Get
		Set(ByVal Value As String)
			'１．プロパティ値を設定する
			mvarKikanTo = Value
		End Set
	End Property
	
	Public Property MokuhyoWeight() As Single
		Get
			'２．プロパティ値を返す
			MokuhyoWeight = mvarMokuhyoWeight
		End Get
		Set(ByVal Value As Single)
			'１．プロパティ値を設定する
			mvarMokuhyoWeight = Value
		End Set
	End Property
	
	
	Public Property objTblKihonJyohou() As Collection
		Get
			'２．プロパティ値を返す（Collectionの時）
			objTblKihonJyohou = mobjTblKihonJyohou
		End Get
		Set(ByVal Value As Collection)
			'１．プロパティ値を設定する（Collectionの時）
			mobjTblKihonJyohou = Value
		End Set
	End Property
	
	''' <summary>
	''' String fields start as "" rather than Nothing, so an INSERT issued right after construction
	''' writes '' into each text column.
	''' </summary>
	Protected Overrides Sub subTblInitialize()
		'●機能
		'　テーブルの各フィールド変数に初期値を設定する
		
		mvarID = 0 'ID
		mvarNamae = "" '名前
		mvarSeibetu = "" '性別
		mvarShintyou = "" '身長
		mvarPasswd = "" 'パスワード
		mvarAge = "" '年齢
		mvarKikanFrom = ""
		mvarKikanTo = ""
		mvarMokuhyoWeight = 0 '目標体重
	End Sub
	
	''' <summary>
	''' Worked example: with ID 42 the result is "SELECT * FROM t_metabolic1 WHERE ID = 42 ".
	''' </summary>
	Protected Overrides Sub subTblMakeSqlSelect(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		'●機能
		'　ExecuteSelect処理用のＳＱＬ文字列を作成する。
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ取得処理(clsTblKihonJyohou::ExecuteSelect)"
		strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbCrLf
		
		'２．ＳＱＬ文字列を作成する
		strSQL = ""
		strSQL = "SELECT *" & " FROM t_metabolic1 "
		strSQL = strSQL & "WHERE "
		strSQL = strSQL & "ID = " & mvarID & " "
	End Sub
	
	''' <summary>
	''' Copies the reader's current row into the fields. DBNull becomes 0 for the numeric fields and
	''' "" for the text fields. Every value passes through CStr and Trim, so surrounding spaces are
	''' dropped. CInt or CSng throws if the ID or MokuhyoWeight column holds non-numeric text. The
	''' column names used here must match the table.
	''' </summary>
	Protected Overrides Sub subExecuteSelectDataSet(ByRef sdr As System.Data.OleDb.OleDbDataReader)
		'●機能
		'　ExecuteSelect後に返されたリコードセットの内容を返す。
		
		'１．リコードセットの内容を変数に代入する
		mvarID = CInt(Trim(CStr(IIf(IsDBNull(sdr.Item("ID")), 0, sdr.Item("ID"))))) 'ID
		mvarNamae = Trim(CStr(IIf(IsDBNull(sdr.Item("Namae")), "", sdr.Item("Namae")))) '名前
		mvarSeibetu = Trim(CStr(IIf(IsDBNull(sdr.Item("Seibetu")), "", sdr.Item("Seibetu")))) '性別
		mvarShintyou = Trim(CStr(IIf(IsDBNull(sdr.Item("Shintyou")), "", sdr.Item("Shintyou")))) '身長
		mvarPasswd = Trim(CStr(IIf(IsDBNull(sdr.Item("Passwd")), "", sdr.Item("Passwd")))) 'パスワード
		mvarAge = Trim(CStr(IIf(IsDBNull(sdr.Item("Age")), "", sdr.Item("Age")))) '年齢
		mvarKikanFrom = Trim(CStr(IIf(IsDBNull(sdr.Item("KikanFrom")), "", sdr.Item("KikanFrom"))))
		mvarKikanTo = Trim(CStr(IIf(IsDBNull(sdr.Item("KikanTo")), "", sdr.Item("KikanTo"))))
		mvarMokuhyoWeight = CSng(Trim(CStr(IIf(IsDBNull(sdr.Item("MokuhyoWeight")), 0, sdr.Item("MokuhyoWeight"))))) '目標体重

	End Sub
	
	''' <summary>
	''' Has no WHERE clause, so unlike the SELECT it counts every row in the table regardless of
	''' mvarID.
	''' </summary>
	Protected Overrides Sub subTblMakeSqlSelectCount(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		'●機能
		'　ExecuteSelectCount処理用のＳＱＬ文字列を作成する。
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ登録件数取得(clsTblKihonJyohou::ExecuteSelectCount)"
		strError = "ﾚｺｰﾄﾞの読み込みに失敗しました。" & vbCrLf
		
		'２．ＳＱＬ文字列を作成する
		strSQL = ""
		strSQL = "SELECT COUNT(*) AS Cnt" & " FROM t_metabolic1 "
	End Sub
	
	''' <summary>
	''' Writes only the five profile columns. Each text value has its single quotes doubled; for
	''' example, a name O'Neil becomes 'O''Neil'. ID appears only in the WHERE clause, so this
	''' statement never changes the key.
	''' </summary>
	Protected Overrides Sub subTblMakeSqlUpdate(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		'●機能
		'　ExecuteUpdate処理用のＳＱＬ文字列を作成する。
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ更新処理(clsTblKihonJyohou::ExecuteUpdate)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbCrLf
		
		'２．ＳＱＬ文字列を作成する
		strSQL = ""
		strSQL = strSQL & "UPDATE t_metabolic1 SET "
		strSQL = strSQL & "Namae = '" & Replace(mvarNamae, "'", "''") & "', "
		strSQL = strSQL & "Seibetu = '" & Replace(mvarSeibetu, "'", "''") & "', "
		strSQL = strSQL & "Shintyou = '" & Replace(mvarShintyou, "'", "''") & "', "
		strSQL = strSQL & "Passwd = '" & Replace(mvarPasswd, "'", "''") & "', "
		strSQL = strSQL & "Age = '" & Replace(mvarAge, "'", "''") & "' "
		strSQL = strSQL & "WHERE "
		strSQL = strSQL & "ID = " & mvarID
	End Sub
	''' <summary>
	''' With KikanFrom "a", KikanTo "b", weight 65.5 and ID 7, the text ends "KikanFrom = 'a',
	''' KikanTo = 'b', MokuhyoWeight =  65.5  WHERE ID = 7".
	''' </summary>
	Protected Overrides Sub subTblMakeSqlUpdate2(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		'●機能
		'　ExecuteUpdate処理用のＳＱＬ文字列を作成する。
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ更新処理(clsTblKihonJyohou::ExecuteUpdate2)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbCrLf
		
		'２．ＳＱＬ文字列を作成する
		strSQL = ""
		strSQL = strSQL & "UPDATE t_metabolic1 SET "
		strSQL = strSQL & "KikanFrom = '" & Replace(mvarKikanFrom, "'", "''") & "', "
		strSQL = strSQL & "KikanTo = '" & Replace(mvarKikanTo, "'", "''") & "', "
		strSQL = strSQL & "MokuhyoWeight =  " & mvarMokuhyoWeight & "  "
		strSQL = strSQL & "WHERE "
		strSQL = strSQL & "ID = " & mvarID
	End Sub
	''' <summary>
	''' The column list holds ID and the five profile columns only; the period and weight columns
	''' are set afterwards through subTblMakeSqlUpdate2.
	''' </summary>
	Protected Overrides Sub subTblMakeSqlInsert(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		'●機能
		'　ExecuteInsert処理用のＳＱＬ文字列を作成する。
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ追加処理(clsTblKihonJyohou::ExecuteInsert)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbCrLf
		
		'２．ＳＱＬ文字列を作成する
		strSQL = ""
		strSQL = strSQL & "INSERT INTO t_metabolic1 (ID, Namae, Seibetu, Shintyou, Passwd, Age) VALUES ("
		strSQL = strSQL & " " & mvarID & " , "
		strSQL = strSQL & "'" & Replace(mvarNamae, "'", "''") & "', "
		strSQL = strSQL & "'" & Replace(mvarSeibetu, "'", "''") & "', "
		strSQL = strSQL & "'" & Replace(mvarShintyou, "'", "''") & "', "
		strSQL = strSQL & "'" & Replace(mvarPasswd, "'", "''") & "', "
		strSQL = strSQL & "'" & Replace(mvarAge, "'", "''") & "') "
	End Sub
	
	''' <summary>
	''' Removes the single row whose ID equals mvarID.
	''' </summary>
	Protected Overrides Sub subTblMakeSqlDelete(ByRef strSQL As String, Optional ByRef strTitle As String = "", Optional ByRef strError As String = "")
		'●機能
		'　ExecuteDelete処理用のＳＱＬ文字列を作成する。
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ削除処理(clsTblKihonJyohou::ExecuteDelete)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbCrLf
		
		'２．ＳＱＬ文字列を作成する
		strSQL = ""
		strSQL = strSQL & "DELETE FROM t_metabolic1 "
		strSQL = strSQL & "WHERE "
		strSQL = strSQL & "ID = " & mvarID
	End Sub
	
	''' <summary>
	''' Runs a save in two stages. For Insert or Update it first calls this object's ExecuteUpdate,
	''' then copies each collection item's profile fields into one reused object and runs its
	''' ExecuteUpdate. Every pass uses this object's ID, so all passes target the same row. For
	''' Delete it calls ExecuteDelete, then ExecuteDeleteAll on the second object.
	''' </summary>
	Public Function funbleUpdateData(ByRef intTableUpdateMode As Short) As Boolean
		'●機能
		'　テーブルの更新処理を行う。インサートとアップデート、デリートは
		'　すべてこの関数経由で行う。
		'●戻り値
		'　処理の成否。正常終了時：True,異常終了時：False
		
		Dim strSQL As String
		Dim bleRecodeCheck As Boolean
		Dim objTblS_CodeSaiban As clsTblS_CodeSaiban
		Dim objTblKihonJyohou As clsTblKihonJyohou
		Dim strTitle As String
		Dim strError As String
		
		' Starts as True, so only an explicit failure or errRtn changes it; an unrecognised mode
		' or an empty collection therefore returns True.
		funbleUpdateData = True
		
		On Error GoTo errRtn
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ更新処理(clsTblKihonJyohou::funbleUpdateData)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbCrLf
		
		
		'２．ＳＱＬ文字列を初期化する
		strSQL = ""
		
		'３．採番テーブル変数を生成する
		objTblS_CodeSaiban = New clsTblS_CodeSaiban
		objTblS_CodeSaiban.FieldName = "MyDataID"
		objTblS_CodeSaiban.Connection = gfundbCommGetDatabase
		
		'３．明細テーブル変数を生成する
		objTblKihonJyohou = New clsTblKihonJyohou
		' A separate instance with its own connection, so setting its fields inside the loop
		' leaves this object's fields untouched.
		objTblKihonJyohou.Connection = gfundbCommGetDatabase
		
		'４．更新内容に応じた処理を行う
		Select Case intTableUpdateMode
			Case C_Sql_Insert, C_Sql_Update 'インサート時処理はアップデートと同じ
				'３．行ヘッダーの処理
				If ExecuteUpdate = False Then
					funbleUpdateData = False
					Exit Function
				Else
					
					'４．行明細のキーをセットする
					objTblKihonJyohou.ID = mvarID
					
					'５．行明細の処理
					Dim item As clsTblKihonJyohou
					' The same second object is overwritten on each pass, so only the fields
					' copied in the current pass are sent.
					For Each item In mobjTblKihonJyohou
						
						'５．１ キー値をセットする
						objTblKihonJyohou.ID = mvarID
						'５．２ 内容をコピーする
						objTblKihonJyohou.Namae = item.Namae
						objTblKihonJyohou.Seibetu = item.Seibetu
						objTblKihonJyohou.Shintyou = item.Shintyou
						objTblKihonJyohou.Passwd = item.Passwd
						objTblKihonJyohou.Age = item.Age
						
						'５．３ 更新処理
						If objTblKihonJyohou.ExecuteUpdate = False Then
							funbleUpdateData = False
							' Jumps to exitRtn, which clears the error handler before the function
							' returns.
							GoTo exitRtn
						End If
					Next 
				End If
				
			' The row is removed first; the second object's ExecuteDeleteAll runs only if that
			' delete reports success.
			Case C_Sql_Delete '削除時処理
				'３．行ヘッダーの処理
				If ExecuteDelete = False Then
					funbleUpdateData = False
					Exit Function
				Else
					
					'５．行明細のキーをセットする
					objTblKihonJyohou.ID = mvarID
					
					'６．行明細の処理（明細は一括削除）
					If objTblKihonJyohou.ExecuteDeleteAll = False Then
						funbleUpdateData = False
						Exit Function
					Else
					End If
					
				End If
				
			' Returns True without touching the database, because the result was preset at the
			' start.
			Case Else '上記以外の場合
				Exit Function
		End Select 
		
exitRtn: 
		On Error GoTo 0
		
		'正常終了時の処理
		Exit Function
		
' Any runtime error in the body lands here. It shows the title and message through
' mvarDatabase.DBErrMessage, sets the result to False, and leaves through exitRtn.
errRtn: 
		'異常終了時の処理（[MsgBox]を表示する）
		mvarDatabase.DBErrMessage(strTitle, strError)
		funbleUpdateData = False
		GoTo exitRtn
	End Function
	
	
	''' <summary>
	''' Follows the same flow as funbleUpdateData, but both the header step and each item step use
	''' ExecuteUpdate2, and the loop copies KikanFrom, KikanTo and MokuhyoWeight. The Delete path is
	''' the same in both functions.
	''' </summary>
	Public Function funbleUpdateData2(ByRef intTableUpdateMode As Short) As Boolean
		'●機能
		'　テーブルの更新処理を行う。インサートとアップデート、デリートは
		'　すべてこの関数経由で行う。
		'●戻り値
		'　処理の成否。正常終了時：True,異常終了時：False
		
		Dim strSQL As String
		Dim bleRecodeCheck As Boolean
		Dim objTblS_CodeSaiban As clsTblS_CodeSaiban
		Dim objTblKihonJyohou As clsTblKihonJyohou
		Dim strTitle As String
		Dim strError As String
		
		' Preset to True as in funbleUpdateData, so modes other than Insert, Update and Delete
		' succeed while doing nothing.
		funbleUpdateData2 = True
		
		On Error GoTo errRtn
		
		'１．共通の処理内容を作成する
		strTitle = "ﾃｰﾌﾞﾙ更新処理(clsTblKihonJyohou::funbleUpdateData2)"
		strError = "ﾚｺｰﾄﾞの更新に失敗しました。" & vbCrLf
		
		
		'２．ＳＱＬ文字列を初期化する
		strSQL = ""
		
		'３．採番テーブル変数を生成する
		objTblS_CodeSaiban = New clsTblS_CodeSaiban
		objTblS_CodeSaiban.FieldName = "MyDataID"
		objTblS_CodeSaiban.Connection = gfundbCommGetDatabase
		
		'３．明細テーブル変数を生成する
		objTblKihonJyohou = New clsTblKihonJyohou
		objTblKihonJyohou.Connection = gfundbCommGetDatabase
		
		'４．更新内容に応じた処理を行う
		Select Case intTableUpdateMode
			Case C_Sql_Insert, C_Sql_Update 'インサート時処理はアップデートと同じ
				'３．行ヘッダーの処理
				If ExecuteUpdate2 = False Then
					funbleUpdateData2 = False
					Exit Function
				Else
					
					'４．行明細のキーをセットする
					objTblKihonJyohou.ID = mvarID
					
					'５．行明細の処理
					Dim item As clsTblKihonJyohou
					' With an empty collection, only the header ExecuteUpdate2 runs.
					For Each item In mobjTblKihonJyohou
						
						'５．１ キー値をセットする
						objTblKihonJyohou.ID = mvarID
						'５．２ 内容をコピーする
						objTblKihonJyohou.KikanFrom = item.KikanFrom
						objTblKihonJyohou.KikanTo = item.KikanTo
						objTblKihonJyohou.MokuhyoWeight = item.MokuhyoWeight
						'５．３ 更新処理
						If objTblKihonJyohou.ExecuteUpdate2 = False Then
							funbleUpdateData2 = False
							' Leaves through exitRtn so the error handler is reset; the items
							' after a failing one are not processed.
							GoTo exitRtn
						End If
					Next 
				End If
				
			Case C_Sql_Delete '削除時処理
				'３．行ヘッダーの処理
				If ExecuteDelete = False Then
					funbleUpdateData2 = False
					Exit Function
				Else
					
					'５．行明細のキーをセットする
					objTblKihonJyohou.ID = mvarID
					
					'６．行明細の処理（明細は一括削除）
					If objTblKihonJyohou.ExecuteDeleteAll = False Then
						funbleUpdateData2 = False
						Exit Function
					Else
					End If
					
				End If
				
			Case Else '上記以外の場合
				Exit Function
		End Select 
		
exitRtn: 
		On Error GoTo 0
		
		'正常終了時の処理
		Exit Function
		
' Same handler as funbleUpdateData; only the title passed to DBErrMessage names this function.
errRtn: 
		'異常終了時の処理（[MsgBox]を表示する）
		mvarDatabase.DBErrMessage(strTitle, strError)
		funbleUpdateData2 = False
		GoTo exitRtn
	End Function
End Class
