' Handles the calorie form's return to its owner: it clears the food selections, recalculates
' activity calories as weight and durations are typed, and on closing writes the intake and
' expenditure totals into the owner's selected row if the user agrees. subSetInterface must run
' before the form is closed, because both closing paths cast m_me_owner to frmMain and activate
' it. Closing is cancelled and the form is only hidden, so the same instance and its entered
' values survive for the next showing.
Imports System.ComponentModel

Partial Public Class frmDalneria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the owning form that the close paths later cast to frmMain and reactivate.
    ''' </summary>
    Sub subSetInterface(ByRef me_owner As Form)
        m_me_owner = me_owner
    End Sub

    ''' <summary>
    ''' Returns True only when Process.Start raises no Win32Exception; both catch branches show the
    ''' message and return False, and other exception types reach the caller.
    ''' </summary>
    Private Function showBrowser(ByVal strTarget As String) As Boolean
        '指定されたＵＲＬをブラウザで開く
        '戻り値：成功時＝ｔｒｕｅ　失敗時＝false
        Try
            Process.Start(strTarget)
        Catch noBrowser As System.ComponentModel.Win32Exception When noBrowser.ErrorCode = -2147467259
            MessageBox.Show(noBrowser.Message)
            showBrowser = False
            Exit Function
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show(ex.Message)
            showBrowser = False
            Exit Function
        End Try
        showBrowser = True
    End Function


    ''' <summary>
    ''' In every row of the nine food grids, unticks column 1 and blanks column 3, then copies
    ''' txtCalKei's text into the intake total.
    ''' </summary>
    Private Sub btnSesyuCalClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSesyuCalClear.Click
        Dim iLoop As Integer
        For iLoop = 0 To dgGohan1.RowCount - 1
            dgGohan1(1, iLoop).Value = False
            dgGohan1(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgGohan2.RowCount - 1
            dgGohan2(1, iLoop).Value = False
            dgGohan2(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgSusi1.RowCount - 1
            dgSusi1(1, iLoop).Value = False
            dgSusi1(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgSusi2.RowCount - 1
            dgSusi2(1, iLoop).Value = False
            dgSusi2(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgOkazu.RowCount - 1
            dgOkazu(1, iLoop).Value = False
            dgOkazu(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgMen.RowCount - 1
            dgMen(1, iLoop).Value = False
            dgMen(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgPan.RowCount - 1
            dgPan(1, iLoop).Value = False
            dgPan(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgKudamono.RowCount - 1
            dgKudamono(1, iLoop).Value = False
            dgKudamono(3, iLoop).Value = ""
        Next
        For iLoop = 0 To dgNomimono.RowCount - 1
            dgNomimono(1, iLoop).Value = False
            dgNomimono(3, iLoop).Value = ""
        Next
        txtSesyuCal.Text = txtCalKei.Text
    End Sub

    Private Sub frmDalneria_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' Cancelling the close keeps the form instance alive so it can be shown again with its
        ' values intact.
        e.Cancel = True
        Me.Hide()
        '摂取カロリー・消費カロリーを反映する。
        If bleSetCal() = False Then
            MsgBox("摂取カロリーと消費カロリーのデータ反映に失敗しました。")
        End If
        m_me_owner.Activate()
    End Sub

    Private Sub btnTojiru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTojiru.Click
        Me.Hide()
        '摂取カロリー・消費カロリーを反映する。
        If bleSetCal() = False Then
            MsgBox("摂取カロリーと消費カロリーのデータ反映に失敗しました。")
        End If
        m_me_owner.Activate()
    End Sub

    ''' <summary>
    ''' Returns False only when a runtime error reaches errRtn; declining the prompt, or skipping it
    ''' because no row is selected, still returns True.
    ''' </summary>
    Private Function bleSetCal() As Boolean
        On Error GoTo errRtn

        bleSetCal = True

        '摂取カロリーの変更をデータグリッドに反映する。
        Dim lngSesyuCal As Long
        Dim lngSyouhiCal As Long
        gfunOplChgLong(txtSesyuCal.Text, lngSesyuCal, 0)
        gfunOplChgLong(txtSyouhiCal.Text, lngSyouhiCal, 0)

        If CType(m_me_owner, frmMain).dgMydata.RowCount > 0 Then
            If CType(m_me_owner, frmMain).dgMydata.SelectedCells.Count > 0 Then
                Dim iRowIndex As Integer
                ' If CurrentRow is Nothing, the resulting error is routed to errRtn and the
                ' function returns False.
                iRowIndex = CType(m_me_owner, frmMain).dgMydata.CurrentRow.Index
                ' One positive total is enough to prompt, e.g. intake 0 and expenditure 150; And
                ' and Or here evaluate both sides.
                If iRowIndex >= 0 And (lngSesyuCal > 0 Or lngSyouhiCal > 0) Then
                    Dim result As MsgBoxResult = MsgBox("計算された摂取カロリーと消費カロリーの数値をMyデータの現在選択されている行に反映しますか？", MsgBoxStyle.YesNo, "シーナ君")
                    If result = MsgBoxResult.Yes Then
                        ' The raw text boxes, not the parsed Long values, are written to columns 9
                        ' and 10.
                        CType(m_me_owner, frmMain).dgMydata(9, CType(m_me_owner, frmMain).dgMydata.CurrentRow.Index).Value = txtSesyuCal.Text
                        CType(m_me_owner, frmMain).dgMydata(10, CType(m_me_owner, frmMain).dgMydata.CurrentRow.Index).Value = txtSyouhiCal.Text
                        CType(m_me_owner, frmMain).dgMydata.Select()
                    End If
                End If
            End If
        End If

exitRtn:
        ' Suppresses further errors so that nothing raised while leaving re-enters errRtn.
        On Error Resume Next
        Exit Function
errRtn:
        gsubADOErrMessage("シーナ君", "")
        bleSetCal = False
        ' Resume clears the pending error and leaves through exitRtn.
        Resume exitRtn
    End Function


    ''' <summary>
    ''' One handler serves the weight box and all 25 duration boxes, so any of them triggers a full
    ''' recalculation.
    ''' </summary>
    Private Sub txtKaji_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeight.TextChanged, _
            txtKaji01.TextChanged, txtKaji02.TextChanged, txtKaji03.TextChanged, txtKaji04.TextChanged, txtKaji05.TextChanged, txtKaji06.TextChanged, _
            txtKaji07.TextChanged, txtKaji08.TextChanged, txtKaji09.TextChanged, txtKaji10.TextChanged, txtKaji11.TextChanged, txtKaji12.TextChanged, _
            txtKaji13.TextChanged, txtKaji14.TextChanged, txtKaji15.TextChanged, txtKaji16.TextChanged, txtKaji17.TextChanged, txtKaji18.TextChanged, _
            txtKaji19.TextChanged, txtKaji20.TextChanged, txtKaji21.TextChanged, txtKaji22.TextChanged, txtKaji23.TextChanged, txtKaji24.TextChanged, _
            txtKaji25.TextChanged
        Dim objctl As TextBox() = New TextBox() {txtKaji01, txtKaji02, txtKaji03, txtKaji04, txtKaji05, _
                                                 txtKaji06, txtKaji07, txtKaji08, txtKaji09, txtKaji10, _
                                                 txtKaji11, txtKaji12, txtKaji13, txtKaji14, txtKaji15, _
                                                 txtKaji16, txtKaji17, txtKaji18, txtKaji19, txtKaji20, _
                                                 txtKaji21, txtKaji22, txtKaji23, txtKaji24, txtKaji25}
        Dim iLoop As Integer
        Dim i As Integer

        '入力された数値をチェック
        If sender.text <> "" Then
            If txtWeight.Text = "" Then
                MsgBox("本日の体重を入力して下さい。", MsgBoxStyle.Exclamation, "シーナ君")
                sender.text = ""
                txtWeight.Focus()
                Exit Sub
            ElseIf gfunOplIsNumeric(txtWeight.Text, True, False, False, True) = False Then
                MsgBox("本日の体重には数値を入力して下さい。", MsgBoxStyle.Exclamation, "シーナ君")
                sender.text = ""
                txtWeight.Focus()
                Exit Sub
            End If
            If gfunOplIsNumeric(sender.text, True, False, False, False) = False Then
                MsgBox("数値を入力して下さい。", MsgBoxStyle.Exclamation, "シーナ君")
                sender.text = ""
                sender.Focus()
                Exit Sub
            End If
        End If


        '新たなる男（もしくは女）の体重で計算
        If txtWeight.Text <> "" Then
            '活動カロリー計算 START----------------------------------------
            m_dblKajiTotal = 0
            ' The total is rebuilt from zero over all 25 boxes each time, so edits and deletions
            ' never accumulate twice.
            For iLoop = 0 To objctl.Length - 1
                If objctl(iLoop).Text <> "" And _
                 gfunOplIsNumeric(objctl(iLoop).Text, True, False, False, False) = True Then
                    'キーインされた時間に単位カロリーをかけて加算していく
                    i = Mid(objctl(iLoop).Name, objctl(iLoop).Name.Length - 1) - 1
                    ' Each row is rounded by CLng before summing, and CInt rounds the weight, so
                    ' "60.5" becomes 60. Example: weight 60, unit 0.05, 30 minutes, coefficient 1
                    ' adds 90.
                    m_dblKajiTotal = m_dblKajiTotal + CLng(CInt(txtWeight.Text) * m_dblKaji(i) * CInt(objctl(iLoop).Text) * funGetHoseikeisu())
                End If
            Next
            ' Runs only after m_dblKajiTotal has been fully rebuilt.
            subTotalSyouhiCal()
            '活動カロリー計算 END----------------------------------------
        End If

    End Sub
End Class
