' Works out calories burned from the activity boxes, the weight and an age and sex correction
' factor, and compares them with the calorie intake to produce a result message. Each Idou or
' Sports box change, and each weight change, rebuilds that group's form-level total from every box
' in the group; subTotalSyouhiCal then writes the sum of the Kaji, Idou and Sports totals into
' txtSyouhiCal. The clear button zeroes all three totals and empties every box. The result button
' reads txtSesyuCal and txtSyouhiCal. The remaining handlers open fixed web pages through
' showBrowser and report a failed launch.
Partial Public Class frmDalneria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the 18 boxes and the weight trigger this; a change rebuilds the Idou total from all boxes.
    ''' </summary>
    Private Sub txtIdou_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeight.TextChanged, _
            txtIdou01.TextChanged, txtIdou02.TextChanged, txtIdou03.TextChanged, txtIdou04.TextChanged, txtIdou05.TextChanged, txtIdou06.TextChanged, _
            txtIdou07.TextChanged, txtIdou08.TextChanged, txtIdou09.TextChanged, txtIdou10.TextChanged, txtIdou11.TextChanged, txtIdou12.TextChanged, _
            txtIdou13.TextChanged, txtIdou14.TextChanged, txtIdou15.TextChanged, txtIdou16.TextChanged, txtIdou17.TextChanged, txtIdou18.TextChanged
        ' The array puts the boxes in numeric order, but the coefficient used for each box comes
        ' from the two digits at the end of its name, not from its array position.
        Dim Idou(17) As TextBox, n As Integer

        Idou(0) = txtIdou01
        Idou(1) = txtIdou02
        Idou(2) = txtIdou03
        Idou(3) = txtIdou04
        Idou(4) = txtIdou05
        Idou(5) = txtIdou06
        Idou(6) = txtIdou07
        Idou(7) = txtIdou08
        Idou(8) = txtIdou09
        Idou(9) = txtIdou10
        Idou(10) = txtIdou11
        Idou(11) = txtIdou12
        Idou(12) = txtIdou13
        Idou(13) = txtIdou14
        Idou(14) = txtIdou15
        Idou(15) = txtIdou16
        Idou(16) = txtIdou17
        Idou(17) = txtIdou18

        ' Only the box that raised the event is checked. Clearing sender.text raises TextChanged
        ' again with empty text, so that nested call skips these checks and goes straight to the
        ' recalculation. When the sender is txtWeight itself, a non-numeric weight is what gets
        ' cleared.
        If sender.text <> "" Then
            If txtWeight.Text = "" Then
                MsgBox("本日の体重を入力して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
                sender.text = ""
                txtWeight.Focus()
                Exit Sub
            End If

            If gfunOplIsNumeric(txtWeight.Text, True, False, False, True) = False Then
                MsgBox("本日の体重には数値を入力して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
                sender.text = ""
                txtWeight.Focus()
                Exit Sub
            End If

            If gfunOplIsNumeric(sender.text, True, False, False, False) = False Then
                MsgBox("数値を入力して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
                sender.text = ""
                sender.Focus()
                Exit Sub
            End If
        End If

        ' With no weight, neither the totals nor txtSyouhiCal are touched, so they keep their
        ' previous values.
        If txtWeight.Text <> "" Then
            m_dblIdouTotal = 0

            For n = 0 To Idou.Length - 1
                ' And evaluates both operands, so gfunOplIsNumeric is also called for empty boxes.
                If Idou(n).Text <> "" And gfunOplIsNumeric(Idou(n).Text, True, False, False, False) Then
                    Dim index As Integer
                    ' Mid from position Length-1 returns the last two characters, so "txtIdou07"
                    ' gives "07", which converts to 7, and the index is 6.
                    index = Mid(Idou(n).Name, Idou(n).Name.Length - 1) - 1
                    ' For example, weight "60", a coefficient of 0.06, an entry of 30 and a factor
                    ' of 0.96 give 103.68, which CLng makes 104. Each term is rounded before it is
                    ' added. CInt also rounds a fractional weight, so "62.5" becomes 62.
                    m_dblIdouTotal = m_dblIdouTotal + CLng(CInt(txtWeight.Text) * m_dblIdou(index) * CInt(Idou(n).Text) * funGetHoseikeisu())
                End If
            Next

            ' The sum is rebuilt from all three stored totals, so Kaji and Sports keep their last
            ' values.
            subTotalSyouhiCal()
        End If
    End Sub

    ''' <summary>
    ''' Each of the 17 boxes and the weight trigger this; a change rebuilds the Sports total from all boxes.
    ''' </summary>
    Private Sub txtSports_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSports14.TextChanged, txtSports13.TextChanged, txtSports12.TextChanged, txtSports17.TextChanged, txtWeight.TextChanged, _
            txtSports01.TextChanged, txtSports02.TextChanged, txtSports03.TextChanged, txtSports04.TextChanged, txtSports05.TextChanged, txtSports06.TextChanged, _
            txtSports07.TextChanged, txtSports08.TextChanged, txtSports09.TextChanged, txtSports10.TextChanged, txtSports11.TextChanged, txtSports15.TextChanged, _
            txtSports16.TextChanged

        ' The Handles list is out of order, but the array is in numeric order, and the index still
        ' comes from the name suffix.
        Dim Sports(16) As TextBox, n As Integer

        Sports(0) = txtSports01
        Sports(1) = txtSports02
        Sports(2) = txtSports03
        Sports(3) = txtSports04
        Sports(4) = txtSports05
        Sports(5) = txtSports06
        Sports(6) = txtSports07
        Sports(7) = txtSports08
        Sports(8) = txtSports09
        Sports(9) = txtSports10
        Sports(10) = txtSports11
        Sports(11) = txtSports12
        Sports(12) = txtSports13
        Sports(13) = txtSports14
        Sports(14) = txtSports15
        Sports(15) = txtSports16
        Sports(16) = txtSports17

        ' A weight change also raises the Idou handler, so both totals are rebuilt, each with its
        ' own validation pass.
        If sender.text <> "" Then
            If txtWeight.Text = "" Then
                MsgBox("本日の体重を入力して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
                sender.text = ""
                txtWeight.Focus()
                Exit Sub
            End If

            If gfunOplIsNumeric(txtWeight.Text, True, False, False, True) = False Then
                MsgBox("本日の体重には数値を入力して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
                sender.text = ""
                txtWeight.Focus()
                Exit Sub
            End If

            If gfunOplIsNumeric(sender.text, True, False, False, False) = False Then
                MsgBox("数値を入力して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
                sender.text = ""
                sender.Focus()
                Exit Sub
            End If
        End If

        If txtWeight.Text <> "" Then
            m_dblSportsTotal = 0

            For n = 0 To Sports.Length - 1
                If Sports(n).Text <> "" And gfunOplIsNumeric(Sports(n).Text, True, False, False, False) Then

                    Dim index As Integer
                    ' "txtSports14" yields "14", so the index is 13 in m_dblSports.
                    index = Mid(Sports(n).Name, Sports(n).Name.Length - 1) - 1
                    ' This uses the same formula as the Idou handler: weight × coefficient × entry
                    ' × age factor, each term rounded to a whole number.
                    m_dblSportsTotal = m_dblSportsTotal + CLng(CInt(txtWeight.Text) * m_dblSports(index) * CInt(Sports(n).Text) * funGetHoseikeisu())
                End If
            Next

            subTotalSyouhiCal()
        End If
    End Sub

    Private Sub subTotalSyouhiCal()

        ' The Double sum is converted implicitly to text. A zero total shows "0", which
        ' btnKekka_Click treats as not yet calculated.
        txtSyouhiCal.Text = m_dblKajiTotal + m_dblIdouTotal + m_dblSportsTotal

    End Sub

    ''' <summary>
    ''' Returns a multiplier chosen by sex and by age bands of ten years. Val reads only the leading
    ''' number, so an empty or non-numeric gstrAge gives 0 and falls into the youngest band.
    ''' </summary>
    Private Function funGetHoseikeisu() As Single
        Dim dblAge As Double

        If gstrSex = "男性" Then
            dblAge = Val(gstrAge)
            ' The age is compared as a number: "35" returns 0.96 here, "5" 1.06 and "100" 0.89.
            If dblAge <= 18 Then
                Return 1.06
            ElseIf dblAge = 19 Then
                Return 1.04
            ElseIf dblAge >= 20 AndAlso _
                    dblAge <= 29 Then
                Return 1
            ElseIf dblAge >= 30 AndAlso _
                    dblAge <= 39 Then
                Return 0.96
            ElseIf dblAge >= 40 AndAlso _
                    dblAge <= 49 Then
                Return 0.94
            ElseIf dblAge >= 50 AndAlso _
                    dblAge <= 59 Then
                Return 0.93
            ElseIf dblAge >= 60 AndAlso _
                    dblAge <= 69 Then
                Return 0.91
            Else
                Return 0.89
            End If
        Else
            ' Any gstrSex other than the exact male string, including an empty one, takes this
            ' table.
            dblAge = Val(gstrAge)
            If dblAge <= 18 Then
                Return 0.95
            ElseIf dblAge = 19 Then
                Return 0.93
            ElseIf dblAge >= 20 AndAlso _
                    dblAge <= 29 Then
                Return 0.93
            ElseIf dblAge >= 30 AndAlso _
                    dblAge <= 39 Then
                Return 0.87
            ElseIf dblAge >= 40 AndAlso _
                    dblAge <= 49 Then
                Return 0.85
            ElseIf dblAge >= 50 AndAlso _
                    dblAge <= 59 Then
                Return 0.86
            ElseIf dblAge >= 60 AndAlso _
                    dblAge <= 69 Then
                Return 0.86
            Else
                Return 0.85
            End If
        End If

    End Function

    ''' <summary>
    ''' Resets the calculation: all three totals are zeroed first, then every box is emptied. Each
    ''' cleared Idou or Sports box raises its handler, which, when a weight is present, rebuilds its
    ''' total from the emptying boxes. The weight box is left as it is.
    ''' </summary>
    Private Sub btnSyouhiCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSyouhiCal.Click
        Dim Kaji(24) As TextBox
        Dim Idou(17) As TextBox
        Dim Sports(16) As TextBox
        Dim n As Integer

        Kaji(0) = txtKaji01
        Kaji(1) = txtKaji02
        Kaji(2) = txtKaji03
        Kaji(3) = txtKaji04
        Kaji(4) = txtKaji05
        Kaji(5) = txtKaji06
        Kaji(6) = txtKaji07
        Kaji(7) = txtKaji08
        Kaji(8) = txtKaji09
        Kaji(9) = txtKaji10
        Kaji(10) = txtKaji11
        Kaji(11) = txtKaji12
        Kaji(12) = txtKaji13
        Kaji(13) = txtKaji14
        Kaji(14) = txtKaji15
        Kaji(15) = txtKaji16
        Kaji(16) = txtKaji17
        Kaji(17) = txtKaji18
        Kaji(18) = txtKaji19
        Kaji(19) = txtKaji20
        Kaji(20) = txtKaji21
        Kaji(21) = txtKaji22
        Kaji(22) = txtKaji23
        Kaji(23) = txtKaji24
        Kaji(24) = txtKaji25

        Idou(0) = txtIdou01
        Idou(1) = txtIdou02
        Idou(2) = txtIdou03
        Idou(3) = txtIdou04
        Idou(4) = txtIdou05
        Idou(5) = txtIdou06
        Idou(6) = txtIdou07
        Idou(7) = txtIdou08
        Idou(8) = txtIdou09
        Idou(9) = txtIdou10
        Idou(10) = txtIdou11
        Idou(11) = txtIdou12
        Idou(12) = txtIdou13
        Idou(13) = txtIdou14
        Idou(14) = txtIdou15
        Idou(15) = txtIdou16
        Idou(16) = txtIdou17
        Idou(17) = txtIdou18

        Sports(0) = txtSports01
        Sports(1) = txtSports02
        Sports(2) = txtSports03
        Sports(3) = txtSports04
        Sports(4) = txtSports05
        Sports(5) = txtSports06
        Sports(6) = txtSports07
        Sports(7) = txtSports08
        Sports(8) = txtSports09
        Sports(9) = txtSports10
        Sports(10) = txtSports11
        Sports(11) = txtSports12
        Sports(12) = txtSports13
        Sports(13) = txtSports14
        Sports(14) = txtSports15
        Sports(15) = txtSports16
        Sports(16) = txtSports17

        m_dblKajiTotal = 0
        m_dblIdouTotal = 0
        m_dblSportsTotal = 0


        For n = 0 To Kaji.Length - 1
            Kaji(n).Text = ""
        Next

        For n = 0 To Idou.Length - 1
            Idou(n).Text = ""
        Next

        For n = 0 To Sports.Length - 1
            Sports(n).Text = ""
        Next

        subTotalSyouhiCal()
    End Sub

    ''' <summary>
    ''' Compares intake with calories burned and writes the difference as a message. Both values
    ''' must already have been calculated.
    ''' </summary>
    Private Sub btnKekka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKekka.Click
        Dim lngSesyuCal As Long
        Dim lngSyouhiCal As Long

        ' Text that CLng cannot convert raises an error, and control jumps to Write_Error_Trap.
        On Error GoTo Write_Error_Trap

        ' Or evaluates both comparisons. An empty box or a literal "0" counts as not calculated,
        ' but "0.0" would pass this check.
        If txtSesyuCal.Text = "" Or txtSesyuCal.Text = "0" Then
            MsgBox("摂取カロリーを計算して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
            Exit Sub
        End If

        If txtSyouhiCal.Text = "" Or txtSyouhiCal.Text = "0" Then
            MsgBox("消費カロリーを計算して下さい。", MsgBoxStyle.Exclamation, "ナビ君")
            Exit Sub
        End If

        ' CLng rounds away any fraction.
        lngSesyuCal = CLng(txtSesyuCal.Text)
        ' After rounding, CLng gives the whole-number difference shown in the message.
        lngSyouhiCal = CLng(txtSyouhiCal.Text)


        ' For example, an intake of 2000 and 1800 burned gives a remaining amount of 200. When the
        ' two values are equal, neither branch runs and txtKekka keeps its old text.
        If lngSesyuCal > lngSyouhiCal Then
            txtKekka.Text = "あと" & lngSesyuCal - lngSyouhiCal & "cal 消費が目安です。"
        ElseIf lngSesyuCal < lngSyouhiCal Then
            txtKekka.Text = "今日は" & lngSyouhiCal - lngSesyuCal & "cal 消費できました。 目標数値は達成できましたか。"
        End If

Write_Exit:
        ' This ignores errors on the way out so that the exit path cannot re-enter the trap.
        On Error Resume Next
        Exit Sub

Write_Error_Trap:
        ' gsubADOErrMessage reports the error with a fixed title, and Resume then clears the error
        ' state and leaves through Write_Exit.
        Call gsubADOErrMessage("メタボリックバスター", "")
        Resume Write_Exit

    End Sub

    ''' <summary>
    ''' Opens the help page through showBrowser and shows a failure message when it returns False.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        'ヘルプ
        Dim str As String
        Dim Ret As Boolean

        str = "http://help.vendor.example/"

        Ret = showBrowser(str)

        If Ret = False Then
            System.Windows.Forms.MessageBox.Show("ブラウザの起動に失敗しました。")
        End If
    End Sub

    ''' <summary>
    ''' Opens the main site the same way as the help button.
    ''' </summary>
    Private Sub btnHonSaito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHonSaito.Click
        Dim str As String
        Dim Ret As Boolean

        str = "http://www.vendor.example/"

        Ret = showBrowser(str)

        If Ret = False Then
            System.Windows.Forms.MessageBox.Show("ブラウザの起動に失敗しました。")
        End If
    End Sub

    ''' <summary>
    ''' Opens the diet page the same way, with the same failure message.
    ''' </summary>
    Private Sub btnDaietto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDaietto.Click
        Dim str As String
        Dim Ret As Boolean

        str = "http://diet.vendor.example/"

        Ret = showBrowser(str)

        If Ret = False Then
            System.Windows.Forms.MessageBox.Show("ブラウザの起動に失敗しました。")
        End If
    End Sub

    ''' <summary>
    ''' Clicking the banner image opens the main site. The failure check works the same as in the
    ''' buttons.
    ''' </summary>
    Private Sub picBn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBn.Click
        'サイトのアドレスをここに
        Const WebAddress = "http://www.vendor.example/"

        'サイトを開く
        Dim Ret As Boolean = showBrowser(WebAddress)
        'サイトが開けないときにメッセージを表示
        If Ret = False Then
            System.Windows.Forms.MessageBox.Show("ブラウザの起動に失敗しました。")
        End If
    End Sub
End Class
