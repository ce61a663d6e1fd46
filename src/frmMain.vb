' Main window for a health and diet log: it shows the user's basic profile, keeps the diet period
' and target weight stored, and edits a grid of dated measurement records. On load, the basic-info
' record goes into mclsTblKihonJyohou and the records go into the mobjTblMydata collection, and
' subSetControlsFromDbData copies both onto the controls. Grid edits flow back into the collection
' in dgMydata_Leave. btnSave_Click checks the dates, writes the collection through mclsTblMydata
' and then reloads everything from the database. Every method addresses the grid by the fixed
' column positions set up in frmMain_Load, from 0 (hidden key) to 11 (comment). Other buttons open
' a graph dialog, local HTML pages, web pages or a helper window.
Imports Microsoft.VisualBasic

Public Class frmMain

    ''' <summary>
    ''' Owns the database connection used to read and write the record table; after a successful
    ''' load or save, its objTblMydata collection is copied into mobjTblMydata.
    ''' </summary>
    Private mclsTblMydata As clsTblMydata                       'My数値
    ''' <summary>
    ''' Working collection of clsTblMydata items, keyed by the string form of each record's Key,
    ''' which is also stored in hidden grid column 0. Add, delete and grid-leave all edit this
    ''' collection, and btnSave_Click writes it back.
    ''' </summary>
    Private mobjTblMydata As Collection                         'My数値
    ''' <summary>
    ''' Single basic-info record, loaded with ID 1 in frmMain_Load. It supplies the diet period and
    ''' target weight, and dtpFrom_ValueChanged writes changes back to it.
    ''' </summary>
    Private mclsTblKihonJyohou As clsTblKihonJyohou             '基本情報
    Private mobjTblKihonJyohou As Collection                    '基本情報
    ''' <summary>
    ''' False until the helper window has been shown once; btnDalneria_Click uses it to choose
    ''' between setting the window up and just re-showing it.
    ''' </summary>
    Private mbleShowFlg As Boolean = False                      'シーナ君の表示状況保持用フラグ
    Private fDalneria As New frmDalneria                            'シーナ君フォームプロパティ
    ''' <summary>
    ''' Guards dtpFrom_ValueChanged: while it is False, setting the date pickers and combo box
    ''' programmatically does not trigger a database update.
    ''' </summary>
    Private bleLoadMode As Boolean                              'フォームロードフラグ


    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        '------------------------------------------------------------
        'Webブラウザを起動してヘルプページを開く
        '（URL直接記述、主旨からしてソースにURLでｵｯｹでは？）
        '辞  要
        '戻  Nothing
        '------------------------------------------------------------

        Dim strTarget As String = "http://www.help-site.example/"

        ' showBrowser already shows the exception text on failure, so the user sees two messages
        ' in that case.
        If Not showBrowser(strTarget) Then
            MessageBox.Show("ブラウザの起動に失敗しました。")
        End If

    End Sub

    Private Sub btnHonSaito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------------------------------
        'Webブラウザを起動して本サイト情報ページを開く
        '（URL直接記述、主旨からしてソースにURLでｵｯｹでは？）
        '辞  要
        '戻  Nothing
        '------------------------------------------------------------
        Dim strTarget As String = "http://www.partner-site.example"

        If Not showBrowser(strTarget) Then
            MessageBox.Show("ブラウザの起動に失敗しました。")
        End If

    End Sub

    Private Sub btnDaietto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '------------------------------------------------------------
        'Webブラウザを起動してダイエットについて開く
        '（URL直接記述、主旨からしてソースにURLでｵｯｹでは？）
        '辞  要
        '戻  Nothing
        '------------------------------------------------------------
        Dim strTarget As String = "http://www.partner-site.example"

        If Not showBrowser(strTarget) Then
            MessageBox.Show("ブラウザの起動に失敗しました。")
        End If
    End Sub

    ''' <summary>
    ''' Hands the URL to Process.Start, which opens it with the system's default handler, and
    ''' reports the outcome as a Boolean. Only Win32Exception is caught; any other exception
    ''' propagates to the caller.
    ''' </summary>
    Private Function showBrowser(ByVal strTarget As String) As Boolean
        '------------------------------------------------------------
        '・Webブラウザを起動する
        '辞  strTarget :起動するURLを指定
        '戻  Boolean   :成功(True),失敗(False)
        '------------------------------------------------------------
        Try
            Process.Start(strTarget)
            Return True
        Catch e1 As System.ComponentModel.Win32Exception When e1.ErrorCode = -2147467259
            MessageBox.Show(e1.Message)
            Return False
        Catch e2 As System.ComponentModel.Win32Exception
            MessageBox.Show(e2.Message)
            Return False
        End Try
    End Function

    Private Sub btnHyopreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHyopreview.Click
        '------------------------------------------------------------
        '表を見るを押した時の処理
        '
        '・入力された期間をチェック
        '期間は７日間以上で最大１８０日以内の入力チェック
        '・期間の日付が指定されていない時、チェック文字列を変更する
        '期間の開始日と終了日が同じ日付時は期間として問題外ですので
        '処理しないようにする。
        Dim Kikan As Long               '期間

        ' The pickers' Text is parsed with CDate. Kikan is the count of whole days from start to
        ' end, so a backwards period gives a negative value.
        Dim dateStart As Date = CDate(dtpFrom.Text)
        Dim dateEnd As Date = CDate(dtpTo.Text)
        Kikan = DateDiff(DateInterval.Day, dateStart, dateEnd, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        '期間チェック
        If Kikan >= 7 And Kikan < 180 Then  '７日間以上で最大１８０日
            Dim fGraph As New frmgraph
            With fGraph
                '一覧画面で取得した値をgraph画面に引き渡す
                '入力された期間の開始日・終了日と目標体重をセット
                .subSetInterface(dtpFrom.Value, dtpTo.Value, cmbWeight.SelectedValue)

                .Width = 900

                ' ShowDialog blocks until the graph window closes, so the Close and Dispose calls
                ' run only afterwards and release that dialog instance.
                .ShowDialog()               '表を見るをクリック
                .Close()                    '表ウィンドウ閉じる
                .Dispose()
                fGraph = Nothing
            End With
        Else
            'メッセージボックス表示
            '期間として計算できない場合、メッセージボックスを表示する
            MsgBox("期間には「７日間以上で最大１８０日以内」を指定してください。", MsgBoxStyle.Exclamation, "メタボリックバスター")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Builds the target-weight list, fills the profile labels from global strings, loads the
    ''' basic-info record and the measurement records, lays out the grid columns and finally arms
    ''' the change handler. The steps run in this order because subSetControlsFromDbData needs the
    ''' grid columns and the basic-info record to already exist.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------
        '画面にデータ設定
        '	(1)comboBoxに体重データ(0.5㎏～20kg)設定
        '辞  なし
        '戻  なし
        '------------------------------------------------------------
        ' フォームロード時は日付チェックはスルーする
        bleLoadMode = False

        Dim colDate As CalendarColumn

        Dim listwei As New ArrayList
        ' Entry 0 with an empty label means "no target". Then 0.5 to 20 in 0.5 steps adds 40
        ' entries, 41 items in all. Single is safe for this loop because 0.5 is exact in binary.
        listwei.Add(New Weight(0, ""))
        For i As Single = 0.5 To 20 Step 0.5
            listwei.Add(New Weight(i, i & "kg"))
        Next

        cmbWeight.DataSource = listwei
        ' DisplayMember and ValueMember name properties of Weight, so SelectedValue returns the
        ' numeric code that the calorie formula and the database use.
        cmbWeight.DisplayMember = "Weight"
        cmbWeight.ValueMember = "Code"

        '基本情報・身長体重データ表示
        lblName.Text = gstrName & "様"
        lblSex.Text = gstrSex
        lblShintyou.Text = gstrShintyou & "cm"
        Dim Risou As Single
        ' Ideal weight is height in metres squared times 22; for example, 170 cm gives 1.7 × 1.7 ×
        ' 22 = 63.58 kg. A non-numeric gstrShintyou makes CDbl throw here, and nothing in this
        ' handler catches that.
        Risou = CDbl(gstrShintyou) / 100 * (CDbl(gstrShintyou) / 100) * 22
        lblRisou.Text = Risou.ToString("#,##0.00") & "kg"
        lblAge.Text = gstrAge & "才"

        '基本情報・身長体重データ取得
        mclsTblKihonJyohou = Nothing
        mclsTblKihonJyohou = New clsTblKihonJyohou
        mclsTblKihonJyohou.Connection = gfundbCommGetDatabase()
        ' Always reads the record with ID 1, so this screen works with exactly one basic-info row.
        mclsTblKihonJyohou.ID = 1

        If mclsTblKihonJyohou.ExecuteSelect(True) Then
        Else
            Dim strMsg As String = "データ読み込み中にエラーが発生しました。"
            MsgBox(strMsg, MsgBoxStyle.Exclamation, "基本情報")
            Exit Sub
        End If

        'Myデータ一覧
        dgMydata.Columns.Add("Key", "Key")
        ' Column 0 holds the record key. It stays hidden but is the link between a grid row and
        ' its item in mobjTblMydata, used when deleting and when syncing in dgMydata_Leave.
        dgMydata.Columns(0).Visible = False
        ' Column 1 uses CalendarColumn so that the date is edited with a picker; btnSave_Click
        ' later checks its value with IsDate.
        colDate = New CalendarColumn()
        dgMydata.Columns.Add(colDate)
        dgMydata.Columns(1).HeaderText = "日付"
        dgMydata.Columns.Add("taijyu", "体重")              '体重
        dgMydata.Columns(2).Width = 50
        dgMydata.Columns.Add("bmi", "BMI")                  'BMI
        dgMydata.Columns(3).Width = 60
        dgMydata.Columns.Add("taisibou", "体脂肪")          '体脂肪率
        dgMydata.Columns(4).Width = 80
        dgMydata.Columns.Add("ketuatu_ue", "血圧(上)")      '血圧(上)
        dgMydata.Columns(5).Width = 60
        dgMydata.Columns.Add("ketuatu_sita", "血圧(下)")    '血圧(下)
        dgMydata.Columns(6).Width = 60
        dgMydata.Columns.Add("kettouti", "血糖値")          '血糖値
        dgMydata.Columns(7).Width = 80
        dgMydata.Columns.Add("hemogurobin", "ヘモグロビン") 'ヘモグロビン
        dgMydata.Columns(8).Width = 80
        dgMydata.Columns.Add("sessyu_cal", "摂取カロリー")  '摂取カロリー
        dgMydata.Columns(9).Width = 80
        dgMydata.Columns.Add("syouhi_cal", "運動消費カロリー")   '消費カロリー
        dgMydata.Columns(10).Width = 100
        dgMydata.Columns.Add("comment", "日記・コメント")
        dgMydata.Columns(11).Width = 300

        '列ヘッダーの変更
        dgMydata.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        ' BMI is read-only because dgMydata_Leave always recalculates it from weight and height.
        dgMydata.Columns(3).ReadOnly = True
        dgMydata.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(9).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(10).SortMode = DataGridViewColumnSortMode.NotSortable
        dgMydata.Columns(11).SortMode = DataGridViewColumnSortMode.NotSortable

        ' Each MaxInputLength CType assumes the column is a DataGridViewTextBoxColumn, which is
        ' what Columns.Add(name, header) creates. Numeric columns accept 5 characters and the
        ' comment column accepts 100.
        CType(dgMydata.Columns(2), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(3), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(4), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(5), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(6), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(7), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(8), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(9), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(10), DataGridViewTextBoxColumn).MaxInputLength = 5
        CType(dgMydata.Columns(11), DataGridViewTextBoxColumn).MaxInputLength = 100

        'Myデータ読み込み
        mclsTblMydata = Nothing
        mclsTblMydata = New clsTblMydata()
        mclsTblMydata.Connection = gfundbCommGetDatabase()

        ' funGetDataset fills mclsTblMydata.objTblMydata; only on success is the collection
        ' adopted and shown.
        If mclsTblMydata.funGetDataset() Then
            mobjTblMydata = mclsTblMydata.objTblMydata
            Call subSetControlsFromDbData()
        Else
            Dim strMsg As String = "データ読み込み中にエラーが発生しました。"
            MsgBox(strMsg, MsgBoxStyle.Exclamation, "メタボリックバスター")
            Exit Sub
        End If

        'データが1件もない場合(新規の方)削除ﾎﾞﾀﾝを使用不可にする
        If dgMydata.RowCount = 0 Then
            btnDelete.Enabled = False
        End If
        ' フォームロード完了後は変更時に更新処理を行う
        bleLoadMode = True
    End Sub
    ''' <summary>
    ''' Copies the stored period and target weight into the pickers and the combo box, works out the
    ''' daily calorie target, then rebuilds the grid from mobjTblMydata. Any runtime error jumps to
    ''' the handler, which reports it through gsubADOErrMessage and leaves the method, so the grid
    ''' may be only partly filled.
    ''' </summary>
    Private Sub subSetControlsFromDbData()
        '------------------------------------------------------------
        '基本情報内容をDBから読み込み表示と目標期間,目標体重、計算式の
        '結果を表示
        '辞  なし
        '戻  なし
        '------------------------------------------------------------

        On Error GoTo subSetControlsFromDbData_Error

        '------------------------------------------------------------
        '基本情報の値セット
        '------------------------------------------------------------
        'ダイエット期間
        '値が存在しない場合、ダイエット期間の開始を起動する日時に
        '設定し、終了を開始日+30日で設定。
        If mclsTblKihonJyohou.KikanFrom = "" Then
            dtpFrom.Text = Date.Today()
        Else
            dtpFrom.Text = CDate(mclsTblKihonJyohou.KikanFrom)
        End If

        If mclsTblKihonJyohou.KikanTo = "" Then
            dtpTo.Text = DateAdd("d", 30, CDate(dtpFrom.Text))
        Else
            dtpTo.Text = CDate(mclsTblKihonJyohou.KikanTo)
        End If

        '目標体重は 0 ～ 20Kgまで
        cmbWeight.SelectedValue = mclsTblKihonJyohou.MokuhyoWeight

        '
        '表示計算
        '1日の消費カロリー = 7200 * 移行設定された体重 / 期間(日数)
        '
        Dim Kikan As Long

        '期間計算
        Kikan = DateDiff(DateInterval.Day, CDate(dtpFrom.Text), CDate(dtpTo.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

        '消費カロリー計算
        If cmbWeight.SelectedValue <> 0 And Kikan > 0 Then
            '減らしたい体重×7200÷期間
            lblMeyasu.Text = FormatNumber((cmbWeight.SelectedValue) * 7200 / Kikan, 0, TriState.False, TriState.UseDefault, TriState.UseDefault) & "kcal"
        Else
            lblMeyasu.Text = ""
        End If

        '------------------------------------------------------------
        'My情報の表示
        '------------------------------------------------------------
        'MyGrid表示クリア
        dgMydata.RowCount = 0
        Dim objTblMydata As clsTblMydata      'CollextionのKeyをオブジェクト型で取得

        ' Rows appear in the collection's order, and the key goes into hidden column 0 so later
        ' edits and deletes can find the matching item.
        For Each objTblMydata In mobjTblMydata
            With objTblMydata
                dgMydata.RowCount = dgMydata.RowCount + 1
                dgMydata(0, dgMydata.RowCount - 1).Value = .Key
                dgMydata(1, dgMydata.RowCount - 1).Value = .Hiduke
                dgMydata(2, dgMydata.RowCount - 1).Value = .Taijyuu
                dgMydata(3, dgMydata.RowCount - 1).Value = .BMI
                dgMydata(4, dgMydata.RowCount - 1).Value = .Taisibou
                dgMydata(5, dgMydata.RowCount - 1).Value = .Ketuatu_ue
                dgMydata(6, dgMydata.RowCount - 1).Value = .Ketuatu_sita
                dgMydata(7, dgMydata.RowCount - 1).Value = .Kettouti
                dgMydata(8, dgMydata.RowCount - 1).Value = .Hemogurobin
                dgMydata(9, dgMydata.RowCount - 1).Value = .Sessyu_cal
                dgMydata(10, dgMydata.RowCount - 1).Value = .Syouhi_cal
                dgMydata(11, dgMydata.RowCount - 1).Value = .Nikki_Comment
            End With
        Next

subSetControlsFromDbData_Exit:
        ' Error handling is switched off before leaving so that nothing in the exit path can jump
        ' back into the error handler.
        On Error Resume Next
        Exit Sub
subSetControlsFromDbData_Error:
        gsubADOErrMessage("メタボリックバスター", "")
        Resume subSetControlsFromDbData_Exit

    End Sub

    ''' <summary>
    ''' Switches the grid's input method to hiragana only for the comment column and disables it for
    ''' every other column, so numbers and dates are typed without conversion.
    ''' </summary>
    Private Sub dgMydata_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMydata.CellEnter
        '------------------------------------------------------------
        '日記・コメントの時、日本語(ひらがな)入力モードにする
        '辞   e.ColumnIndex 列番号
        '戻   なし
        '------------------------------------------------------------

        Select Case e.ColumnIndex
            Case 11             '日記・コメント
                dgMydata.ImeMode = System.Windows.Forms.ImeMode.Hiragana
            Case Else
                dgMydata.ImeMode = System.Windows.Forms.ImeMode.Disable
        End Select

    End Sub

    ''' <summary>
    ''' The text box currently editing a numeric cell. A KeyPress filter is attached to it when
    ''' editing starts and removed in dgMydata_CellEndEdit.
    ''' </summary>
    Private _EditingControl As DataGridViewTextBoxEditingControl
    Private Sub dgMydata_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgMydata.EditingControlShowing
        '------------------------------------------------------------
        '入力文字制限
        '辞   sender     オブジェクト
        '     e          行列番号
        '戻  なし
        '------------------------------------------------------------
        ' インスタンスがあればイベント設定
        _EditingControl = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        ' Columns 5, 6, 7, 9 and 10 (blood pressure, blood sugar, calories) get the digits-only
        ' filter. Columns 2, 3, 4 and 8 (weight, BMI, body fat, hemoglobin) get the filter that
        ' also allows a dot. Dates and comments get no filter.
        If Not (_EditingControl Is Nothing) And (dgMydata.CurrentCellAddress.X = 5 Or dgMydata.CurrentCellAddress.X = 6 Or dgMydata.CurrentCellAddress.X = 7 Or _
            dgMydata.CurrentCellAddress.X = 9 Or dgMydata.CurrentCellAddress.X = 10) Then
            'BNG整数
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
        ElseIf Not (_EditingControl Is Nothing) And (dgMydata.CurrentCellAddress.X = 2 Or dgMydata.CurrentCellAddress.X = 3 Or dgMydata.CurrentCellAddress.X = 4 Or _
            dgMydata.CurrentCellAddress.X = 8) Then
            'BNG小数点有り３桁まで
            AddHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress2
        End If
    End Sub
    'DataGridViewCell での KeyPress イベントの場合
    Private Sub _EditingControl_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Backspace is let through by the empty branch. Any other key outside 0–9 is swallowed by
        ' setting Handled.
        If e.KeyChar = vbBack Then
        ElseIf (e.KeyChar < "0"c Or e.KeyChar > "9"c) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Like _EditingControl_KeyPress but also lets '.' through. The number of dots is not limited
    ''' here; dgMydata_Leave uses Single.TryParse to reject text that does not parse.
    ''' </summary>
    Private Sub _EditingControl_KeyPress2(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        '小数点の入力を許可する
        If e.KeyChar = vbBack Or e.KeyChar = "."c Then
        ElseIf (e.KeyChar < "0"c Or e.KeyChar > "9"c) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Detaches both filters, because the grid reuses its editing control. Without this, handlers
    ''' would pile up on each edit and carry one column's filter into another.
    ''' </summary>
    Private Sub dgMydata_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMydata.CellEndEdit
        ' アタッチしたイベントを削除する
        If Not (_EditingControl Is Nothing) Then
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress
            RemoveHandler _EditingControl.KeyPress, AddressOf _EditingControl_KeyPress2
            _EditingControl = Nothing
        End If
    End Sub

    Private Sub dgMydata_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMydata.CurrentCellDirtyStateChanged
        ' Commits each change at once, so a cell's Value holds the new content, for example a date
        ' picked in the calendar column, before the cell is left.
        If dgMydata.IsCurrentCellDirty Then
            dgMydata.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Sets gstrMode to 1 before opening the basic-info dialog. On OK only the labels are refreshed
    ''' from the dialog's properties; mclsTblKihonJyohou is not reloaded here.
    ''' </summary>
    Private Sub btnHenkou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHenkou.Click

        '------------------------------------------------------------
        'ユーザー情報変更時処理
        '------------------------------------------------------------
        gstrMode = 1
        Using fKihon As New frmKihonJyohou()
            If (fKihon.ShowDialog() = DialogResult.OK) Then
                lblName.Text = fKihon.UserName & "様"
                lblSex.Text = fKihon.seibetu
                lblShintyou.Text = fKihon.shintyou & "cm"
                lblRisou.Text = fKihon.risou & "kg"
                lblAge.Text = fKihon.age & "才"
            End If
        End Using
    End Sub

    Private Sub btnSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupport.Click
        ' The help pages are local HTML files under gstrAppPath, opened in a non-modal frmBrowser
        ' owned by this form.
        Dim FileName As String = gstrAppPath & "\support.html"
        With New frmBrowser()
            .Owner = Me
            .Text = "サポートについて"
            .Width = 800
            .Height = 670
            .Show(FileName)
        End With
    End Sub

    Private Sub btnDiet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiet.Click
        Dim FileName As String = gstrAppPath & "\diet.html"

        With New frmBrowser()
            .Owner = Me
            .Show(FileName)
        End With
    End Sub

    Private Sub btnTounyoubyou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTounyoubyou.Click
        Dim FileName As String = gstrAppPath & "\diabetes.html"

        With New frmBrowser()
            .Owner = Me
            .Show(FileName)
        End With
    End Sub

    Private Sub btnKouketuatu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKouketuatu.Click
        Dim FileName As String = gstrAppPath & "\ketuatu.html"

        With New frmBrowser()
            .Owner = Me
            .Show(FileName)
        End With
    End Sub

    Private Sub btnBmi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBmi.Click
        Dim FileName As String = gstrAppPath & "\bmi.html"

        With New frmBrowser()
            .Owner = Me
            .Show(FileName)
        End With
    End Sub

    ''' <summary>
    ''' Adds a grid row and a matching collection item that share the next gstrGridNumber key. The
    ''' date defaults to today, and every measurement starts at 0 with an empty comment. The key is
    ''' then incremented, so each later add gets a new one.
    ''' </summary>
    Private Sub btnShinki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShinki.Click
        '------------------------------------------------------------
        '新規入力データ追加時処理
        '辞  なし
        '戻  なし
        '------------------------------------------------------------
        On Error GoTo btnShinki_Error

        Dim cnt As Integer
        dgMydata.Rows.Add()                     '新規入力
        cnt = dgMydata.RowCount

        dgMydata.Rows(cnt - 1).Cells(0).Value = gstrGridNumber
        dgMydata.Rows(cnt - 1).Cells(1).Value = Format(Date.Now, "yyyy/MM/dd")
        ' Selecting the date cell and focusing the grid puts the user straight onto the new row's
        ' date.
        dgMydata(1, cnt - 1).Selected = True        '新しく追加された行の開始日にカーソルをセット
        dgMydata.Focus()                            '	カーソルセットにフォーカスセットする

        Dim objTblMydata As New clsTblMydata()        '新しく追加されたMydataを登録
        objTblMydata.Key = CLng(gstrGridNumber)
        objTblMydata.Hiduke = dgMydata.Item(1, cnt - 1).Value
        objTblMydata.Taijyuu = 0
        objTblMydata.BMI = 0
        objTblMydata.Taisibou = 0
        objTblMydata.Ketuatu_ue = 0
        objTblMydata.Ketuatu_sita = 0
        objTblMydata.Kettouti = 0
        objTblMydata.Hemogurobin = 0
        objTblMydata.Sessyu_cal = 0
        objTblMydata.Syouhi_cal = 0
        objTblMydata.Nikki_Comment = ""
        ' The collection key is gstrGridNumber as a string, the same text stored in grid column 0;
        ' btnDelete_Click removes items with that string.
        mobjTblMydata.Add(objTblMydata, gstrGridNumber)
        objTblMydata = Nothing
        ' Increments the global counter numerically; for example, "12" becomes 13, so the next
        ' row's key is 13.
        gstrGridNumber = CDbl(gstrGridNumber) + 1
        btnDelete.Enabled = True

btnShinki_Exit:
        On Error Resume Next
        Exit Sub
btnShinki_Error:
        gsubADOErrMessage("メタボリックバスター", "")
        Resume btnShinki_Exit
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        '------------------------------------------------------------
        '削除行ボタン押下時処理
        '辞  なし
        '戻  なし
        '------------------------------------------------------------
        On Error GoTo btnDelete_Error

        ' The collection item is removed first, using the key read from the current row's hidden
        ' column 0, and only then the row itself. Reversing the order would lose the key. The
        ' change reaches the database only when btnSave_Click writes the collection.
        If mobjTblMydata.Count > 0 Then
            mobjTblMydata.Remove(CStr(dgMydata.Item(0, dgMydata.CurrentRow.Index).Value))
            dgMydata.Rows.RemoveAt(dgMydata.CurrentRow.Index)
        End If

        If dgMydata.RowCount = 0 Then
            btnDelete.Enabled = False
        End If

btnDelete_Exit:
        On Error Resume Next
        Exit Sub
btnDelete_Error:
        gsubADOErrMessage("メタボリックバスター", "")
        Resume btnDelete_Exit
    End Sub

    ''' <summary>
    ''' Checks every row's date, then writes the whole collection and reloads it from the database.
    ''' Any invalid or duplicate date stops the save and puts the cursor on the offending cell.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '------------------------------------------------------------
        '保存ボタン押下時処理
        '辞  なし
        '戻  なし
        '------------------------------------------------------------
        On Error GoTo btnSave_Error

        Dim i As Long
        Dim j As Long
        Dim bleRet As Boolean
        Dim strHiduke As String
        Dim strMsg As String

        For i = 0 To dgMydata.RowCount - 1
            strHiduke = dgMydata.Rows(i).Cells(1).Value
            If Not IsDate(strHiduke) Then
                MsgBox("正しい日付を指定してください。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                dgMydata.Rows(i).Cells(1).Selected = True
                dgMydata.Focus()
                Exit Sub
            End If

            ' Compares each row's date text with every other row's, so two rows with the same date
            ' text are rejected. For example, rows 0 and 2 both holding 2024/01/05 select row 2
            ' and stop.
            For j = 0 To dgMydata.RowCount - 1
                If Not i = j Then
                    If strHiduke = dgMydata.Rows(j).Cells(1).Value Then
                        MsgBox("日付が重複しています。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                        dgMydata.Rows(j).Cells(1).Selected = True
                        dgMydata.Focus()
                        Exit Sub
                    End If
                End If
            Next
        Next

        ' Hands the working collection to the table object, and funbleUpdateData(gTableUpdate)
        ' writes it to the database.
        mclsTblMydata.objTblMydata = mobjTblMydata
        strMsg = "データを更新しました。"

        bleRet = mclsTblMydata.funbleUpdateData(gTableUpdate)              '既存データ更新
        If bleRet Then
            ' After a successful write the data is read back and the grid rebuilt, so the rows
            ' show what the database now holds, and the last row's date cell is selected.
            If mclsTblMydata.funGetDataset() Then
                mobjTblMydata = mclsTblMydata.objTblMydata
                Call subSetControlsFromDbData()
            End If
            If dgMydata.RowCount > 0 Then
                dgMydata.Rows(dgMydata.RowCount - 1).Cells(1).Selected = True
            End If

            MsgBox(strMsg, MsgBoxStyle.Information, "メタボリックバスター")
        Else
            MsgBox("データの更新に失敗しました。" & vbNewLine & "もう一度最初からやり直してください。", _
                   MsgBoxStyle.Critical, "メタボリックバスター")
        End If

btnSave_Exit:
        On Error Resume Next
        Exit Sub
btnSave_Error:
        gsubADOErrMessage("メタボリックバスター", "")
        Resume btnSave_Exit
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the grid: copies each row's cells into the collection item with the
    ''' same key, and recalculates BMI. An empty numeric cell is stored as 0. A non-empty cell that
    ''' does not parse shows a message, selects that cell and stops, so the rows after it are not
    ''' copied.
    ''' </summary>
    Private Sub dgMydata_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMydata.Leave
        '------------------------------------------------------------
        'グリッドの内容をMyデータに反映し数値チェックを行う
        '------------------------------------------------------------
        On Error GoTo dgMydata_Leave_Error

        Dim i As Integer
        Dim j As Integer
        Dim lngValue As Long
        Dim sngValue As Single

        j = dgMydata.RowCount
        For i = 0 To j - 1
            Dim objTblMydata As clsTblMydata      'CollextionのKeyをオブジェクト型で取得
            ' Linear search of the collection for the item whose Key equals the row's hidden key,
            ' done again for each row.
            For Each objTblMydata In mobjTblMydata
                If objTblMydata.Key = dgMydata.Rows(i).Cells(0).Value Then
                    objTblMydata.Hiduke = dgMydata.Rows(i).Cells(1).Value

                    '体重
                    If Single.TryParse(dgMydata.Rows(i).Cells(2).Value, sngValue) Then
                        objTblMydata.Taijyuu = dgMydata.Rows(i).Cells(2).Value
                    Else
                        objTblMydata.Taijyuu = 0
                        If Not dgMydata.Rows(i).Cells(2).Value = "" Then
                            MsgBox("体重には数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(2).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    'BMI
                    'BMI=体重/(身長/100)^2
                    Dim BMI As Single
                    ' BMI is weight divided by height in metres twice; for example, 68 kg at 170
                    ' cm gives 68 / 1.7 / 1.7 = 23.53. The rounded text is written to the
                    ' read-only column 3 and also stored.
                    BMI = (dgMydata.Rows(i).Cells(2).Value / (CDbl(gstrShintyou) / 100)) / (CDbl(gstrShintyou) / 100)
                    objTblMydata.BMI = CSng(BMI.ToString("#,##0.00"))
                    dgMydata.Rows(i).Cells(3).Value = BMI.ToString("#,##0.00")

                    '体脂肪
                    If Single.TryParse(dgMydata.Rows(i).Cells(4).Value, sngValue) Then
                        objTblMydata.Taisibou = sngValue
                    Else
                        objTblMydata.Taisibou = 0
                        If Not dgMydata.Rows(i).Cells(4).Value = "" Then
                            MsgBox("体脂肪には数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(4).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    '血圧(上)
                    If Long.TryParse(dgMydata.Rows(i).Cells(5).Value, lngValue) Then
                        ' TryParse only validates here; the value stored is the cell's own value
                        ' converted on assignment.
                        objTblMydata.Ketuatu_ue = dgMydata.Rows(i).Cells(5).Value
                    Else
                        objTblMydata.Ketuatu_ue = 0
                        If Not dgMydata.Rows(i).Cells(5).Value = "" Then
                            MsgBox("血圧(上)には数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(5).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    '血圧(下)
                    If Long.TryParse(dgMydata.Rows(i).Cells(6).Value, lngValue) Then
                        objTblMydata.Ketuatu_sita = dgMydata.Rows(i).Cells(6).Value
                    Else
                        objTblMydata.Ketuatu_sita = 0
                        If Not dgMydata.Rows(i).Cells(6).Value = "" Then
                            MsgBox("血圧(下)には数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(6).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    '血糖値
                    If Long.TryParse(dgMydata.Rows(i).Cells(7).Value, lngValue) Then
                        objTblMydata.Kettouti = dgMydata.Rows(i).Cells(7).Value
                    Else
                        objTblMydata.Kettouti = 0
                        If Not dgMydata.Rows(i).Cells(7).Value = "" Then
                            MsgBox("血糖値には数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(7).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    'ヘモグロビン
                    If Single.TryParse(dgMydata.Rows(i).Cells(8).Value, sngValue) Then
                        objTblMydata.Hemogurobin = sngValue
                    Else
                        objTblMydata.Hemogurobin = 0
                        If Not dgMydata.Rows(i).Cells(8).Value = "" Then
                            MsgBox("ヘモグロビンには数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(8).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    '摂取カロリー
                    If Long.TryParse(dgMydata.Rows(i).Cells(9).Value, lngValue) Then
                        objTblMydata.Sessyu_cal = dgMydata.Rows(i).Cells(9).Value
                    Else
                        objTblMydata.Sessyu_cal = 0
                        If Not dgMydata.Rows(i).Cells(9).Value = "" Then
                            MsgBox("摂取カロリーには数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(9).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    '消費カロリー
                    If Long.TryParse(dgMydata.Rows(i).Cells(10).Value, lngValue) Then
                        objTblMydata.Syouhi_cal = dgMydata.Rows(i).Cells(10).Value
                    Else
                        objTblMydata.Syouhi_cal = 0
                        If Not dgMydata.Rows(i).Cells(10).Value = "" Then
                            MsgBox("消費カロリーには数値を入力して下さい。", MsgBoxStyle.Exclamation, "メタボリックバスター")
                            dgMydata.Rows(i).Cells(10).Selected = True
                            dgMydata.Focus()
                            Exit Sub
                        End If
                    End If

                    '日記・コメント
                    objTblMydata.Nikki_Comment = dgMydata.Rows(i).Cells(11).Value

                End If
            Next

        Next

dgMydata_Leave_Exit:
        On Error Resume Next
        Exit Sub
dgMydata_Leave_Error:
        gsubADOErrMessage("メタボリックバスター", "")
        Resume dgMydata_Leave_Exit

    End Sub

    ''' <summary>
    ''' Closing this form also closes the helper windows it owns.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        '------------------------------------------------------------
        '終了ボタン押下時処理
        '辞  なし
        '戻  なし
        '------------------------------------------------------------

        Me.Close()
    End Sub

    ''' <summary>
    ''' fDalneria is passed this form through subSetInterface on the first click only.
    ''' </summary>
    Private Sub btnDalneria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDalneria.Click
        '------------------------------------------------------------
        'シーナ君ボタン押下時処理
        '辞  なし
        '戻  なし
        '------------------------------------------------------------
        If mbleShowFlg = False Then     'フォームは立ち上がってない
            ' fDalneria is a single instance created with this form. subSetInterface runs only on
            ' the first show, and later clicks only show it and bring it to the front.
            With fDalneria
                .subSetInterface(Me)
                .StartPosition = FormStartPosition.CenterScreen
                .Show()
                mbleShowFlg = True
            End With
        Else                            '立ち上がっている
            fDalneria.Show()
            fDalneria.Focus()                   '最前面で表示
        End If

    End Sub
    ''' <summary>
    ''' Handles changes of the start date, end date and target weight alike. After loading, each
    ''' change immediately writes the period and target to the basic-info record and recalculates
    ''' the daily calorie target shown in lblMeyasu.
    ''' </summary>
    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWeight.SelectedIndexChanged, dtpTo.ValueChanged, dtpFrom.ValueChanged
        '------------------------------------------------------------
        '表示計算
        '1日の消費カロリー = 7200 * 移行設定された体重 / 期間(日数)

        If bleLoadMode Then
            '更新処理を書きます。更新はmclsTblKihonJyohouのデータを更新する。
            mclsTblKihonJyohou.KikanFrom = dtpFrom.Text
            mclsTblKihonJyohou.KikanTo = dtpTo.Text
            mclsTblKihonJyohou.MokuhyoWeight = CSng(cmbWeight.SelectedValue)

            ' ExecuteUpdate2 saves the three fields just set; if it fails, the form is closed
            ' straight away.
            If Not mclsTblKihonJyohou.ExecuteUpdate2() Then
                '更新エラーの場合
                MsgBox("データの修正に失敗しました。" & vbNewLine & "もう一度最初からやり直してください。", _
                       MsgBoxStyle.Critical, "基本情報")
                Me.Close()
            End If

            '更新処理終了。

            '
            '表示計算
            '1日の消費カロリー = 7200 * 移行設定された体重 / 期間(日数)
            '
            Dim Kikan As Long

            '期間計算
            Kikan = DateDiff(DateInterval.Day, CDate(dtpFrom.Text), CDate(dtpTo.Text), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

            '消費カロリー計算
            If cmbWeight.SelectedValue <> 0 And Kikan > 0 Then
                '減らしたい体重×7200÷期間
                lblMeyasu.Text = FormatNumber((cmbWeight.SelectedValue) * 7200 / Kikan, 0, TriState.False, TriState.UseDefault, TriState.UseDefault) & "kcal"
            Else
                lblMeyasu.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the banner link in the default browser; as elsewhere, a failure shows both
    ''' showBrowser's message and this one.
    ''' </summary>
    Private Sub picBn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBn.Click
        Dim strTarget As String = "http://www.company-site.example/"

        If Not showBrowser(strTarget) Then
            MessageBox.Show("ブラウザの起動に失敗しました。")
        End If

    End Sub
End Class
