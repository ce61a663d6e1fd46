Imports System.ComponentModel
Imports System.Windows.Forms
Imports MetabolicBuster.basCommSetControlsProperties

''' <summary>
''' Dialog form that edits the one basic-information record with ID 1, checks the entered values and
''' writes them back through clsTblKihonJyohou.
''' </summary>
Public Class frmKihonJyohou

#Region "変数宣言"
    ''' <summary>
    ''' Record object. Load creates it, binds it to the shared database connection and reads row 1
    ''' into it. The OK handler fills it from the controls and updates the row.
    ''' </summary>
    Private mclsTblKihonJyohou As clsTblKihonJyohou
    Private mobjTblKihonJyohou As Collection
    ''' <summary>
    ''' Governs whether the Closing handler lets the form close. The OK click sets it to False when
    ''' validation fails. Because OK_Button carries DialogResult.OK, the form would otherwise close
    ''' right after the click even with bad input.
    ''' </summary>
    Private mbleFlg As Boolean = True

    ''' <summary>ユーザー名</summary>
    Private _userNameValue As String = ""
    ''' <summary>性別</summary>
    Private _seibetuValue As String = ""
    ''' <summary>身長</summary>
    Private _shintyouValue As String = ""
    ''' <summary>理想体重</summary>
    Private _risouValue As String = ""
    ''' <summary>年齢</summary>
    Private _ageValue As String = ""
#End Region

#Region "プロパティ"
    ''' <summary>ユーザー名</summary>
    Public Property UserName() As String
        Get
            Return Me._userNameValue
        End Get
        Private Set(ByVal value As String)
            Me._userNameValue = value
        End Set
    End Property

    ''' <summary>性別</summary>
    Public Property seibetu() As String
        Get
            Return Me._seibetuValue
        End Get
        Private Set(ByVal value As String)
            Me._seibetuValue = value
        End Set
    End Property

    ''' <summary>身長</summary>
    Public Property shintyou() As String
        Get
            Return Me._shintyouValue
        End Get
        Private Set(ByVal value As String)
            Me._shintyouValue = value
        End Set
    End Property

    ''' <summary>理想体重</summary>
    Public Property risou() As String
        Get
            Return Me._risouValue
        End Get
        Private Set(ByVal value As String)
            Me._risouValue = value
        End Set
    End Property

    ''' <summary>年齢値</summary>
    Public Property age() As String
        Get
            Return Me._ageValue
        End Get
        Private Set(ByVal value As String)
            Me._ageValue = value
        End Set
    End Property
#End Region

#Region "イベント"
    ''' <summary>
    ''' Saves the edited values and then moves on. In mode 0 it opens the main form. In other modes
    ''' it exposes the saved values through this form's read-only properties, so the caller can read
    ''' them after the dialog closes.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim sngRisou As Single

        If funCheckControls() = True Then
            ' Resets the flag before saving, so that any Close that follows, on success or after
            ' the write-failure message, is not cancelled.
            Me.mbleFlg = True
            subSetDbDataFromControls()

            ' The global values are copied only after the update succeeds, so they never hold
            ' values that failed to reach the database.
            If mclsTblKihonJyohou.ExecuteUpdate = True Then
                gstrName = mclsTblKihonJyohou.Namae
                gstrSex = mclsTblKihonJyohou.Seibetu
                gstrShintyou = mclsTblKihonJyohou.Shintyou
                gstrPasswd = mclsTblKihonJyohou.Passwd
                gstrAge = mclsTblKihonJyohou.Age
                ' Treats Shintyou as centimetres, squares it in metres and multiplies by 22. For
                ' example, "170" gives 1.7 × 1.7 × 22 = 63.58, which is stored as "63.58". CDbl
                ' cannot fail here because subCheckShintyou has already passed the value through
                ' gfunOplIsNumeric.
                sngRisou = CDbl(mclsTblKihonJyohou.Shintyou) / 100 * (CDbl(mclsTblKihonJyohou.Shintyou) / 100) * 22
                gstrRisou = sngRisou.ToString("#,##0.00")

                ' In mode 0 this form acts as the start screen. It hides itself, runs frmMain
                ' modally and closes once frmMain returns.
                If gstrMode = 0 Then
                    'メイン画面表示
                    Me.Hide()

                    Dim frmMain As New frmMain()
                    frmMain.ShowDialog()
                    frmMain.Close()
                    frmMain.Dispose()
                    frmMain = Nothing

                    Me.Close()
                Else
                    'プロパティに値を設定
                    Me.UserName = gstrName
                    Me.seibetu = gstrSex
                    Me.shintyou = gstrShintyou
                    Me.risou = gstrRisou
                    Me.age = gstrAge
                End If
            Else
                'データの書き込みに失敗しました。
                MsgBox("データの修正に失敗しました。" & vbCrLf & "もう一度最初からやり直してください。", MsgBoxStyle.Critical, "基本情報")
                ' mbleFlg is already True from the step above, so the Closing handler does not
                ' block this close.
                Me.Close()
            End If
        Else
            ' Keeps the dialog open so the user can fix the field that funCheckControls has
            ' highlighted and focused.
            Me.mbleFlg = False
        End If
    End Sub

    Private Sub frmKihonJyohou_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Only a failed validation leaves the flag False. Every other close, including the Cancel
        ' button and the closes inside Load, goes through.
        If Me.mbleFlg = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub subSetDbDataFromControls()

        '文字列の前後のスペースを削除してから、DBにセット
        mclsTblKihonJyohou.Namae = Trim(txtName.Text)
        ' CStr on an empty selection yields an empty string, so Trim never receives Nothing. This
        ' runs only after funCheckControls has returned True.
        mclsTblKihonJyohou.Seibetu = Trim(CStr(cmbSex.SelectedItem))
        mclsTblKihonJyohou.Shintyou = Trim(txtShintyou.Text)
        mclsTblKihonJyohou.Passwd = Trim(txtPassword.Text)
        mclsTblKihonJyohou.Age = Trim(txtAge.Text)
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Clears any False left by an earlier failed OK, so Cancel can always close the form.
        Me.mbleFlg = True
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' フォームアクティブ時、名前テキストボックスにフォーカスセット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmKihonJyohou_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs each time the form is activated, so focus goes back to the name box when the form
        ' returns from another window.
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmKihonJyohou_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMessage As String

        ' Set here rather than only in the designer. This is why a successful OK click closes the
        ' dialog without an explicit Close, and why mbleFlg is needed to stop that close after
        ' failed validation.
        OK_Button.DialogResult = Windows.Forms.DialogResult.OK
        gbleDataAddMsgBox = True

        ' The form stays hidden while settings and data are loaded. Load may end the program or
        ' open the password form before this form is ever shown.
        Me.Hide()

        gstrAppPath = My.Application.Info.DirectoryPath

        'Configファイル読込み
        If bolfunIniRead() = False Then
            ' A failed settings read shows this message and then ends the whole program with End,
            ' before any database work starts.
            strMessage = ""
            strMessage = strMessage & "初期設定ファイルの読み込みに失敗しました。" & vbCrLf

            strMessage = strMessage & vbCrLf
            strMessage = strMessage & "開発元に連絡してください。"
            MsgBox(strMessage, MsgBoxStyle.Critical, "エグザンプル社 メタボリックバスター")
            End
        End If

        ' From here to the end of Load, a runtime error skips the failing statement instead of
        ' raising. A failed open is caught only by the explicit gfunbleCommIsOpenDatabase check
        ' below.
        On Error Resume Next

        'DBのOpen
        gsubCommOpenDatabase()

        'DBがオープンできなかった場合
        If gfunbleCommIsOpenDatabase() = False Then
            strMessage = "データベースのオープンに失敗しました。" & vbCrLf
            strMessage = strMessage & "データベースが存在するか確認して下さい。"
            MsgBox(strMessage, MsgBoxStyle.Critical, "エグザンプル社 メタボリックバスター")

            ' Closes the database before End stops the program, because nothing else runs after
            ' End.
            gsubCommCloseDatabase()
            End
        End If

        '一旦クリアしてから取得
        mclsTblKihonJyohou = Nothing
        mclsTblKihonJyohou = New clsTblKihonJyohou
        ' The record object needs the shared connection before ExecuteSelect or ExecuteUpdate is
        ' called.
        mclsTblKihonJyohou.Connection = gfundbCommGetDatabase()

        ' Only the row with ID 1 is read and written, so the application keeps a single
        ' basic-information record.
        mclsTblKihonJyohou.ID = 1
        If mclsTblKihonJyohou.ExecuteSelect(True) = True Then
            Call subSetControlsFromDbData()
        Else
            'データがありません
            strMessage = "データ読み込み中にエラーが発生しました。" & vbCrLf
            strMessage = strMessage & "このデータは、他のユーザーによって削除されたか又は、別の問題が発生しています。 "
            MsgBox(strMessage, MsgBoxStyle.Exclamation, "基本情報")
        End If

        '入力がある時のみパスワードチェック
        If (Not (mclsTblKihonJyohou.Passwd = "")) And (gstrMode = 0) Then

            ' Fills the globals from the stored row so that frmPassword and later forms can use
            ' them without a save from this form. This runs only in mode 0 when a password is
            ' already stored, and then this form closes without being shown.
            gstrName = mclsTblKihonJyohou.Namae
            gstrSex = mclsTblKihonJyohou.Seibetu
            gstrShintyou = mclsTblKihonJyohou.Shintyou
            gstrPasswd = mclsTblKihonJyohou.Passwd
            gstrAge = mclsTblKihonJyohou.Age
            'パスワード入力
            Me.Hide()

            Dim frmPassword As New frmPassword()
            frmPassword.ShowDialog()
            frmPassword.Close()
            frmPassword.Dispose()
            frmPassword = Nothing

            Me.Close()
        End If

    End Sub

    Private Sub subSetControlsFromDbData()

        txtName.Text = mclsTblKihonJyohou.Namae
        ' Selects the stored Seibetu value in the combo box. That value is then compared again by
        ' subCheckSex when OK is pressed.
        cmbSex.SelectedItem = mclsTblKihonJyohou.Seibetu
        txtShintyou.Text = mclsTblKihonJyohou.Shintyou
        txtPassword.Text = mclsTblKihonJyohou.Passwd
        txtAge.Text = mclsTblKihonJyohou.Age

    End Sub

    ''' <summary>
    ''' コントロールのエラーチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function funCheckControls() As Boolean
        ' All five checks share these three variables by reference. Each check colours its own
        ' control red or white, but only the first failing check writes the message and the
        ' control to focus.
        Dim strErrMessage As String = ""
        Dim bleReturn As Boolean = True     'エラーを検出するまで「True」、エラーを検出したら「False」
        Dim objErrorObject As Object = Nothing

        'フラグを設定します。Nothingにすると「Object」として扱われてしまう為、
        '.NetのVer2.0対応の為、TypeName判定で対応する

        '名前
        subCheckName(bleReturn, strErrMessage, objErrorObject)
        '性別
        subCheckSex(bleReturn, strErrMessage, objErrorObject)
        '身長
        subCheckShintyou(bleReturn, strErrMessage, objErrorObject)
        '年齢
        subCheckAge(bleReturn, strErrMessage, objErrorObject)
        'パスワード
        subCheckPassword(bleReturn, strErrMessage, objErrorObject)

        ' Example: if the name and the age are both empty, both boxes turn red, but the message
        ' asks for the name and focus goes to txtName, because subCheckName runs first.
        If bleReturn = False Then
            MsgBox(strErrMessage, MsgBoxStyle.Exclamation, "基本情報")
            If TypeName(objErrorObject) <> "Nothing" Then
                gsubSetControlFocus(objErrorObject)
            End If
        End If
        Return bleReturn
    End Function

    ''' <summary>
    ''' 名前テキストボックスのエラーチェック
    ''' </summary>
    ''' <param name="bleReturn"></param>
    ''' <param name="strErrMessage"></param>
    ''' <param name="objErrorObject"></param>
    ''' <remarks></remarks>
    Private Sub subCheckName(ByRef bleReturn As Boolean, ByRef strErrMessage As String, ByRef objErrorObject As Object)
        Dim strEditValue As String

        '前後のスペースを削除
        strEditValue = Trim(txtName.Text)

        If strEditValue = "" Then
            '色変更処理実行
            gsubSetBackColorRed(txtName)
            ' The bleReturn guard keeps the first error found by an earlier check. A later check
            ' still marks its own control red but does not overwrite the message or the focus
            ' target.
            If bleReturn = True Then
                strErrMessage = "名前を入力して下さい。"
                objErrorObject = txtName
                bleReturn = False
            End If
        ElseIf gfunlngLenMbcs(strEditValue) > (txtName.MaxLength * 2) Then
            '色変更処理実行
            gsubSetBackColorRed(txtName)
            If bleReturn = True Then
                strErrMessage = "入力できる範囲を超えています。"
                objErrorObject = txtName
                bleReturn = False
            End If
        Else
            '色変更処理実行
            gsubSetBackColorWhite(txtName)
        End If
    End Sub

    ''' <summary>
    ''' 性別コンボボックスのエラーチェック
    ''' </summary>
    ''' <param name="bleReturn"></param>
    ''' <param name="strErrMessage"></param>
    ''' <param name="objErrorObject"></param>
    ''' <remarks></remarks>
    Private Sub subCheckSex(ByRef bleReturn As Boolean, ByRef strErrMessage As String, ByRef objErrorObject As Object)
        Dim strEditValue As String

        '前後のスペースを削除
        strEditValue = Trim(CStr(cmbSex.SelectedItem))

        ' With no item selected, SelectedItem is Nothing and CStr turns it into "", so this branch
        ' also covers an empty selection.
        If strEditValue = "" Then
            '色変更処理実行
            gsubSetBackColorRed(cmbSex)
            If bleReturn = True Then
                strErrMessage = "性別を選択して下さい。"
                objErrorObject = cmbSex
                bleReturn = False
            End If
        Else
            '色変更処理実行
            gsubSetBackColorWhite(cmbSex)
        End If
    End Sub


    ''' <summary>
    ''' 身長テキストボックスのエラーチェック
    ''' </summary>
    ''' <param name="bleReturn"></param>
    ''' <param name="strErrMessage"></param>
    ''' <param name="objErrorObject"></param>
    ''' <remarks></remarks>
    Private Sub subCheckShintyou(ByRef bleReturn As Boolean, ByRef strErrMessage As String, ByRef objErrorObject As Object)
        Dim strEditValue As String

        '前後のスペースを削除
        strEditValue = Trim(txtShintyou.Text)

        ' The order of the branches matters. Empty is reported first, then a value
        ' gfunOplIsNumeric rejects, then a value whose gfunlngLenMbcs result exceeds twice
        ' MaxLength.
        If strEditValue = "" Then
            '色変更処理実行
            gsubSetBackColorRed(txtShintyou)
            If bleReturn = True Then
                strErrMessage = "身長を入力して下さい。"
                objErrorObject = txtShintyou
                bleReturn = False
            End If
        ElseIf gfunOplIsNumeric(strEditValue, True, False, False, True) = False Then
            '色変更処理実行
            gsubSetBackColorRed(txtShintyou)
            If bleReturn = True Then
                strErrMessage = "身長に正しい数値を入力して下さい。"
                objErrorObject = txtShintyou
                bleReturn = False
            End If
        ElseIf gfunlngLenMbcs(strEditValue) > (txtShintyou.MaxLength * 2) Then
            '入力できる範囲を超えています。
            '色変更処理実行
            gsubSetBackColorRed(txtShintyou)
            If bleReturn = True Then
                strErrMessage = "入力できる範囲を超えています。"
                objErrorObject = txtShintyou
                bleReturn = False
            End If
        Else
            '色変更処理実行
            gsubSetBackColorWhite(txtShintyou)
        End If
    End Sub

    ''' <summary>
    ''' 年齢テキストボックスのエラーチェック
    ''' </summary>
    ''' <param name="bleReturn"></param>
    ''' <param name="strErrMessage"></param>
    ''' <param name="objErrorObject"></param>
    ''' <remarks></remarks>
    Private Sub subCheckAge(ByRef bleReturn As Boolean, ByRef strErrMessage As String, ByRef objErrorObject As Object)
        Dim strEditValue As String

        '前後のスペースを削除
        strEditValue = Trim(txtAge.Text)

        ' "0" and "" are caught first. The CInt branch below then catches other values that
        ' gfunOplIsNumeric accepts but that are not above zero. For example, "00" passes the first
        ' two tests, CInt gives 0, and the user gets the same "enter your age" message.
        If strEditValue = "" Or strEditValue = "0" Then
            '色変更処理実行
            gsubSetBackColorRed(txtAge)
            If bleReturn = True Then
                strErrMessage = "年齢を入力して下さい。"
                objErrorObject = txtAge
                bleReturn = False
            End If
        ElseIf gfunOplIsNumeric(strEditValue, True, False, False, False) = False Then
            '色変更処理実行
            gsubSetBackColorRed(txtAge)
            If bleReturn = True Then
                strErrMessage = "年齢に正しい数値を入力して下さい。"
                objErrorObject = txtAge
                bleReturn = False
            End If
        ElseIf CInt(strEditValue) <= 0 Then
            '色変更処理実行
            gsubSetBackColorRed(txtAge)
            If bleReturn = True Then
                strErrMessage = "年齢を入力して下さい。"
                objErrorObject = txtAge
                bleReturn = False
            End If
        ElseIf gfunlngLenMbcs(strEditValue) > (txtAge.MaxLength * 2) Then
            '入力できる範囲を超えています。
            '色変更処理実行
            gsubSetBackColorRed(txtAge)
            If bleReturn = True Then
                strErrMessage = "入力できる範囲を超えています。"
                objErrorObject = txtAge
                bleReturn = False
            End If
        Else
            '色変更処理実行
            gsubSetBackColorWhite(txtAge)
        End If
    End Sub

    ''' <summary>
    ''' パスワードテキストボックスのエラーチェック
    ''' </summary>
    ''' <param name="bleReturn"></param>
    ''' <param name="strErrMessage"></param>
    ''' <param name="objErrorObject"></param>
    ''' <remarks></remarks>
    Private Sub subCheckPassword(ByRef bleReturn As Boolean, ByRef strErrMessage As String, ByRef objErrorObject As Object)
        Dim strEditValue As String

        '前後のスペースを削除
        strEditValue = Trim(txtPassword.Text)

        ' A password is always required, so a saved record always has a non-empty Passwd. That in
        ' turn makes Load show frmPassword on the next start in mode 0.
        If strEditValue = "" Then
            '色変更処理実行
            gsubSetBackColorRed(txtPassword)
            If bleReturn = True Then
                strErrMessage = "パスワードを入力して下さい。"
                objErrorObject = txtPassword
                bleReturn = False
            End If
        ElseIf gfunlngLenMbcs(strEditValue) > (txtPassword.MaxLength * 2) Then
            '色変更処理実行
            gsubSetBackColorRed(txtPassword)
            If bleReturn = True Then
                strErrMessage = "入力できる範囲を超えています。"
                objErrorObject = txtPassword
                bleReturn = False
            End If
        Else
            '色変更処理実行
            gsubSetBackColorWhite(txtPassword)
        End If
    End Sub

    Private Sub パスワードTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
    End Sub


    Private Sub 身長TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtShintyou.KeyPress

        '身長は数値のみ入力可能
        If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (CStr(e.KeyChar) <> vbBack) And (CStr(e.KeyChar) <> ".") Then
            ' Marking the key handled drops it, so only digits, the decimal point and backspace
            ' can be typed into the height box. Pasted text is still checked by subCheckShintyou.
            e.Handled = True
        End If
    End Sub

    Private Sub txtAge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAge.KeyPress
        '年齢は数値のみ入力可能
        If ((e.KeyChar < "0"c) Or (e.KeyChar > "9"c)) And (CStr(e.KeyChar) <> vbBack) Then
            ' Same filter as the height box but without the decimal point, so only whole numbers
            ' can be typed into the age box.
            e.Handled = True
        End If
    End Sub

    Private Sub chkPassMie_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPassMie.CheckedChanged
        If chkPassMie.Checked = True Then
            ' A PasswordChar of Chr(0) shows the password as plain text. Unchecking the box masks
            ' it again with "*".
            txtPassword.PasswordChar = Chr(0)
        Else
            txtPassword.PasswordChar = "*"
        End If
    End Sub

#End Region

End Class
