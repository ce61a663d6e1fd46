' Starts the application: Main reads a settings file, opens one shared database connection from
' the values it loaded, then runs the main form until that form closes. bolfunIniRead must run
' before gsubCommOpenDatabase, because the private DB fields it fills are what the open routine
' copies into the module's single clsCommDatabase object. Other code reaches that same object
' through gfundbCommGetDatabase and checks or closes it with the companion helpers. The public
' fields hold settings and user input shared across the program, and gsubADOErrMessage formats
' database errors for display.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module basMain
	
    '停止/再開
    Public gstrMode As String = "0"
    '年齢
    Public gstrAge As String = "0"
    'グリッドに表示する内容　1:身長　2:体重　3:内蔵脂肪　4:腹囲　5:体脂肪率　1:基礎代謝量
    Public gstrGridNumber As String = "1"
    'データベースオブジェクト
    Private mclsADB As New clsCommDatabase
    
    ''' <summary>
    ''' Set once in Main from the executable's folder; bolfunIniRead uses it for the report database
    ''' path and as the fallback template folder.
    ''' </summary>
    Public gstrAppPath As String
    ' MasterGuide
    Public gstrMachineName As String
    ' ファイル書き出し先のテンプレートパス
    Public gstrExcelTemplatePath As String
    ''' <summary>
    ''' These flag and string pairs are shared settings; of them, only gbleDataAddMsgBox is given a
    ''' value in this module, set to True at startup.
    ''' </summary>
    Public gstrMasterGuide As String
    Public gbleMasterGuide As Boolean
    ' DataAddMsgBox
    Public gstrDataAddMsgBox As String
    Public gbleDataAddMsgBox As Boolean
    ' DataAddClearMsgBox
    Public gstrDataAddClear As String
    Public gbleDataAddClear As Boolean
    'ListViewName
    Public gstrNowListViewName As String
    '入力された名前
    Public gstrName As String
    '入力された性別
    Public gstrSex As String
    '入力された診察症状
    Public gstrShintyou As String
    '入力されたカルテ№
    Public gstrPasswd As String
    '入力された病室
    Public gstrRisou As String

#Region "DB関連変数"
    'データベースの種類
    Public gintDataBaseType As Short 'Default 0 Access , 1 Sql
    ' Define DB member
    Private mstrDBProvider As String
    ''' <summary>
    ''' These connection settings are filled only by bolfunIniRead and stay Nothing until it runs;
    ''' gsubCommOpenDatabase copies them into the shared database object.
    ''' </summary>
    Private mstrDBDriver As String
    Private mstrDBServer As String
    Private mstrDBSource As String
    Private mstrDBUserID As String
    Private mstrDBPassWord As String
    Private mstrDBName As String
    Private mstrDBDump As String
#End Region

    ''' <summary>
    ''' Kept in a module field so the running main form can be reached after Application.Run takes
    ''' it over.
    ''' </summary>
    Public fMainForm As frmMain

    Sub Main()
        ' 文字列変数の定義
        Dim strDebug As String

        ' Set before the settings are read, so it is already True whether or not startup goes on
        ' to open the database.
        gbleDataAddMsgBox = True

        '----Application Info----
        gstrAppPath = My.Application.Info.DirectoryPath

        ' Read Ini File
        If bolfunIniRead() = False Then
            ' プログラムを続行すると必ずゴミが入るため、プログラムを強制終了する

            strDebug = ""
            ' The program ends here without opening a form, because every later step depends on
            ' the settings that failed to load.
            strDebug = strDebug & "初期設定ファイルの読み込みに失敗しました。" & vbCrLf & vbCrLf
            strDebug = strDebug & "開発元に連絡してください。"
            MsgBox(strDebug, MsgBoxStyle.Critical, "galvilio メタボリックバスター")
            Exit Sub
        End If

        ' Open Database
        On Error Resume Next
        ' Under On Error Resume Next, an exception while opening does not stop Main; success is
        ' judged only by the IsOpen check that follows.
        Call gsubCommOpenDatabase()
        If gfunbleCommIsOpenDatabase() = False Then
            strDebug = "データベースのオープンに失敗しました。" & vbCrLf & _
                       "データベースが存在するか確認して下さい。"
            MsgBox(strDebug, MsgBoxStyle.Critical, "galvilio メタボリックバスター")
            ' The close call runs before exiting, while errors are still being skipped, so a
            ' failure inside it is also ignored.
            Call gsubCommCloseDatabase()
            Exit Sub
        End If
        ' Restores normal error handling so faults in the main form are no longer silently
        ' skipped.
        On Error GoTo 0

        ' メインフォームへ
        fMainForm = New frmMain()
        ' Blocks until the main form closes; Main, and with it the program, ends after that.
        System.Windows.Forms.Application.Run(fMainForm)
    End Sub

    ''' <summary>
    ''' Finds the settings file, then loads machine, database and template values into module
    ''' fields. It returns False only when no settings file is found in any of the three folders;
    ''' once a file is found, the result is always True.
    ''' </summary>
    Public Function bolfunIniRead() As Boolean
        Dim bliResult As Boolean              ' Method Or Function Result
        Dim bliReadFile As Boolean            ' Read File

        Dim server_dir As String

        Dim i_Result As Integer

        Dim str_DBType As String
        Dim str_File As String
        Dim str_Section As String
        Dim str_KeyName As String

        Dim shrDBType As Short

        Dim int_DBDriver As Object
        Dim int_DBName As Object

        Dim str_Path As String
        Dim str_WinPath As String

        Dim ini As cIni

        ' Initial
        bliResult = True
        bliReadFile = False

        '-------------------------------------------------------------------------------
        ' Windows Path
        '-------------------------------------------------------------------------------
        str_Path = Space(50)
        ' The Windows API writes the path into the space-filled buffer and returns its length, so
        ' the Left call keeps only the real characters; for example a 19-character folder path
        ' becomes that path plus a trailing backslash.
        i_Result = GetSystemDirectory(str_Path, Len(str_Path))

        ' Trim
        str_Path = VB.Left(str_Path, i_Result)

        If VB.Right(str_Path, 1) <> "\" Then
            ' Add No
            str_Path = str_Path & "\"
        End If

        str_WinPath = Space(50)
        i_Result = GetWindowsDirectory(str_WinPath, Len(str_WinPath))

        ' Trim
        str_WinPath = VB.Left(str_WinPath, i_Result)

        ' Windows Path
        If VB.Right(str_WinPath, 1) <> "\" Then
            ' Exist
            str_WinPath = str_WinPath & "\"
        End If

        '-------------------------------------------------------------------------------
        ' Windows INI File
        '-------------------------------------------------------------------------------
        ' File
        str_File = str_WinPath & "MetabolicMaster.ini"

        ' The settings file is searched for first in the Windows folder, then in the system
        ' folder, then next to the executable; the first folder that holds it wins.
        bliReadFile = gbolFileExistenceCheck(str_File)

        If bliReadFile = False Then
            ' Windows\Syste
            str_File = str_Path & "MetabolicMaster.ini"

            bliReadFile = gbolFileExistenceCheck(str_File)

            If bliReadFile = False Then
                ' app.path
                str_File = My.Application.Info.DirectoryPath & "\MetabolicMaster.ini"
                bliReadFile = gbolFileExistenceCheck(str_File)

                If bliReadFile = False Then
                    Return False
                End If
            End If
        End If

        ' Constractor
        ini = New cIni(str_File)

        '-------------------------------------------------------------------------------
        ' Machine Control
        '-------------------------------------------------------------------------------
        str_Section = "Machine Control"
        str_KeyName = "MachineName"

        ' Func 
        gstrMachineName = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        '-------------------------------------------------------------------------------
        ' DataBase Type Control
        '-------------------------------------------------------------------------------
        str_Section = "DataBase Type Control"
        str_KeyName = "DataBaseType"

        ' Func 
        str_DBType = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DataType
        On Error GoTo IniDefault
        ' A value that is not a number makes CShort raise an error, which jumps straight to
        ' IniDefault and skips the type check.
        shrDBType = CShort(str_DBType)
        If shrDBType = gIsDataBaseMdb Or shrDBType = gIsDataBaseOracle Then
            gintDataBaseType = shrDBType
        Else
            gintDataBaseType = gIsDataBaseMdb
        End If
' Whatever the settings file held, the next assignment always leaves the database type set to the
' Access value.
IniDefault:

        '-------------------------------------------------------------------------------
        'DataBase Type Control
        '-------------------------------------------------------------------------------
        '将来的にSQLServerを使用する可能性があるので、入力しておく
        gintDataBaseType = gIsDataBaseMdb
        '-------------------------------------------------------------------------------

        '-------------------------------------------------------------------------------
        ' DataBase Control
        '-------------------------------------------------------------------------------
        str_Section = "DataBase Control"

        str_KeyName = "PROVIDER"

        ' Func 
        mstrDBProvider = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DBDriver
        str_KeyName = "DBDriver"

        ' Func 
        mstrDBDriver = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DBServer
        str_KeyName = "DBServer"

        ' Func 
        mstrDBServer = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DBSource
        str_KeyName = "DBSource"

        ' アプリケーションデータのディレクトリのフルパスを取得する
        server_dir = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData

        ' Func 
        mstrDBSource = server_dir & "\" & ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DBUserID
        str_KeyName = "DBUID"

        ' Func 
        mstrDBUserID = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DBPassWord
        str_KeyName = "DBPWD"

        ' Func 
        mstrDBPassWord = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DBName
        str_KeyName = "DBName"

        ' Func 
        mstrDBName = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' Download
        str_KeyName = "DBDump"

        ' Func 
        mstrDBDump = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        '-------------------------------------------------------------------------------
        ' Report DataBase Control
        '-------------------------------------------------------------------------------
        str_Section = "Report DataBase Control"

        str_KeyName = "PROVIDER"

        ' Func 
        int_DBDriver = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' DBSource
        str_KeyName = "DBSource"

        ' Func 
        int_DBName = ini.GetIniString(str_Section, str_KeyName, vbNullString)
        ' Only this exact file name is turned into a full path under the application folder; any
        ' other value is kept as written.
        If int_DBName = "Report.mdb" Then
            int_DBName = gstrAppPath & "\Report.mdb"
        End If

        '-------------------------------------------------------------------------------
        ' EXCEL Control
        '-------------------------------------------------------------------------------
        str_Section = "EXCEL Control"

        str_KeyName = "TemplatePath"

        gstrExcelTemplatePath = ini.GetIniString(str_Section, str_KeyName, vbNullString)

        ' An absent key yields Nothing, which VB treats as equal to "" here, so a missing or blank
        ' setting also falls back to the application folder.
        If gstrExcelTemplatePath = "" Then
            gstrExcelTemplatePath = gstrAppPath
        End If

        Return bliResult
    End Function

    ''' <summary>
    ''' Dir returns the matching file name, or "" when nothing matches, so an empty result is read
    ''' as a missing file.
    ''' </summary>
    Public Function gbolFileExistenceCheck(ByRef strFileName As String) As Boolean
        ' Method Or Function Result
        Dim bolFileExistenceCheck As Boolean = True

        Dim strDir As String

        ' File Existence?
        strDir = Dir(strFileName, VB.FileAttribute.Normal)

        If strDir = "" Then
            ' File Not Exist
            bolFileExistenceCheck = False
        End If

        Return bolFileExistenceCheck
    End Function

    ''' <summary>
    ''' Copies the settings loaded by bolfunIniRead into the shared object before opening it, so
    ''' calling this first would open with empty values.
    ''' </summary>
    Public Sub gsubCommOpenDatabase()
        'データベース情報を設定
        mclsADB.DBProvider = mstrDBProvider
        mclsADB.DBDriver = mstrDBDriver
        mclsADB.DBServer = mstrDBServer
        mclsADB.DBSource = mstrDBSource
        mclsADB.DBUserID = mstrDBUserID
        mclsADB.DBPassWord = mstrDBPassWord
        mclsADB.DBName = mstrDBName
        mclsADB.DBDump = mstrDBDump
        mclsADB.OpenDatabase()
    End Sub

    '''<summary>
    ''' データベースのクローズ処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub gsubCommCloseDatabase()
        mclsADB.CloseDatabase()
    End Sub

    '''<summary>
    ''' データベース接続状況
    ''' </summary>
    ''' <remarks></remarks>
    Public Function gfunbleCommIsOpenDatabase() As Boolean
        ' Reports the state of the same shared object that gsubCommOpenDatabase opened and
        ' gsubCommCloseDatabase closes.
        gfunbleCommIsOpenDatabase = mclsADB.IsOpen
    End Function

    '''<summary>
    ''' データベース接続オブジェクト
    ''' </summary>
    ''' <remarks></remarks>
    Public Function gfundbCommGetDatabase() As clsCommDatabase
        ' Hands out the module's one instance rather than a new one, so every caller works on the
        ' same connection.
        gfundbCommGetDatabase = mclsADB
    End Function

    '-------------------------------------------------------------------------------
    ' Purpose		: データベース用エラーメッセージ
    ' Method Name	: 
    ' Arguments		: 
    '				:		strTitle : Title
    '				:       strError : Message
    ' Return Values	: 
    '-------------------------------------------------------------------------------
    Public Sub gsubADOErrMessage(ByRef strTitle As String, ByRef strError As String)
        ' 文字列型変数の定義
        Dim str_Msg As String
        Dim strMsg As String     ' システムエラー書き出しメッセージ

        str_Msg = ""

        str_Msg = str_Msg & "システムエラーが発生しました。" & vbCrLf
        str_Msg = str_Msg & "以下のメッセージを書きとめて、開発元に連絡してください。" & vbCrLf & vbCrLf
        str_Msg = str_Msg & strError
        ' ErrorToString with no argument gives the text for the current Err number, so the message
        ' reflects whatever error is still active when this is called.
        str_Msg = str_Msg & ErrorToString() & vbCrLf

        strMsg = ""
        ' err object
        If Err.Number <> 0 Then ' If error code 0 is returned then there is no error 
            ' When an error is active, its number, source and description are first shown in a
            ' separate information box, then added to the main message.
            strMsg = "エラー№ ： " & Str(Err.Number) & " was generated by " & Err.Source & vbCrLf & Err.Description

            MsgBox(strMsg, vbInformation, "Error")
        End If

        ' With no active error, strMsg stays empty and only the caller's text and the
        ' ErrorToString text appear in the final box.
        str_Msg = str_Msg & strMsg & vbCrLf

        ' メッセージボックスを表示 
        MsgBox(str_Msg, vbCritical, strTitle)

    End Sub

End Module
