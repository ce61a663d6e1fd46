Module basGlobalConst

    Public Const gstrCompanyName As String = "サンプル商事"
    Public Const gstrSystemName As String = "メタボリックバスター"

    Public Const gIsDataBaseMdb As Short = 0
    Public Const gIsDataBaseOracle As Short = 1

    '2007.07.26 Add 
    '******************************************************************************
    '　内 容：引数付きユーザーフォームを起動する場合、決められた定数を使う。
    '　備 考：
    '******************************************************************************

    Public Const gFormModeView As Integer = 0           'Defineモード（見るだけ）
    ''' <summary>
    ''' Forms opened with an argument receive one of the values 0 to 6 and branch on the number, so
    ''' the values must stay distinct.
    ''' </summary>
    Public Const gFormModeAdd As Integer = 1            'Defineモード （追加）
    Public Const gFormModeUpdate As Integer = 2         'Defineモード（更新
    Public Const gFormModeDelete As Integer = 3         'Defineモード （削除
    Public Const gFormModeIkkatuAdd As Integer = 4     'Defineモード （一括追加）
    Public Const gFormModeIkkatuUpdate As Integer = 5  'Defineモード（一括更新）
    Public Const gFormModeIkkatuDelete As Integer = 6  'Defineモード （一括削除）

    '******************************************************************************
    '　内 容：viewBOクラスの戻り値を判定する定数
    '　備 考：
    '******************************************************************************
    '変更履歴
    '******************************************************************************
    '（変更日）	　　　2007.07.26 
    '（履　歴）	　　　新規作成
    '******************************************************************************

    'テーブルモード
    Public Const gTableView As Integer = 0         'テーブルモード　見る
    ''' <summary>
    ''' Table modes reuse 0 to 3 with the same meanings as the first four form modes, but they are
    ''' separate constants.
    ''' </summary>
    Public Const gTableAdd As Integer = 1          'テーブルモード　追加
    Public Const gTableUpdate As Integer = 2       'テーブルモード　更新
    Public Const gTableDelete As Integer = 3       'テーブルモード　削除

    'ユーザーフォームモード
    Public Const gFormRetCancel As Integer = 0   '　キャンセル
    ''' <summary>
    ''' Values a user form returns to its caller. A value of 2 asks the caller to refresh.
    ''' </summary>
    Public Const gFormRetOK As Integer = 1       '　ＯＫ
    Public Const gFormRetRefresh As Integer = 2  '　リフレッシュ

    ''' <summary>
    ''' A bare file name with no folder.
    ''' </summary>
    Public Const gstrIniFileName As String = "MetabolicMaster.ini"

End Module
