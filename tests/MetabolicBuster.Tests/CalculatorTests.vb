''' <summary>J13–J16: the シーナ君 calorie calculator, opened from the main window.</summary>
Public Class CalculatorTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so each test opens its own main
    ''' window here and Dispose releases it afterwards.
    ''' </summary>
    Private mfrmMain As frmMain

    ''' <summary>The main window with one log row, and the calculator opened from its シーナ君 button.</summary>
    Private Function OpenCalculator() As frmDalneria
        ' A fresh database with basic information and one log row gives the main window's grid a
        ' row 0, which the close test expects the calculator to fill.
        OpenNewDatabase()
        StoreKihon("太郎", "")
        StoreLog("2026/01/01", 70)
        mfrmMain = OpenMain()
        mfrmMain.btnDalneria.PerformClick()
        ' Single with the Visible filter fails the test when the button opened no visible
        ' calculator, or more than one.
        Return Application.OpenForms.OfType(Of frmDalneria)().Single(Function(f) f.Visible)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies OpenForms first, because disposing a form changes that collection while it
        ' is being walked. Calculators are disposed before the main window that opened them.
        Application.OpenForms.OfType(Of frmDalneria)().ToList().ForEach(Sub(f) f.Dispose())
        mfrmMain.Dispose()
    End Sub

    <Fact>
    Public Sub IntakeTotalsTheTickedFoodsAndTheTypedCalories()
        Dim frm As frmDalneria = OpenCalculator()
        frm.txtCalKei.Text = "100"
        frm.dgGohan1(3, 0).Value = "2"
        frm.dgGohan1(1, 0).Value = True     ' 子供用茶碗 160 × 2
        frm.dgMen(1, 1).Value = True        ' かけそば 320, no quantity: once
        ' The typed 100 in txtCalKei is added to the ticked foods: 320 + 320 + 100 = 740.
        Assert.Equal(CStr(320 + 320 + 100), frm.txtSesyuCal.Text)

        ' Clearing unticks the grid but keeps the typed calories, so the intake falls back to 100
        ' rather than to 0.
        frm.btnSesyuCalClear.PerformClick()
        Assert.Equal({False, False}, {frm.dgGohan1(1, 0).Value, frm.dgMen(1, 1).Value})
        Assert.Equal("100", frm.txtSesyuCal.Text)
    End Sub

    <Fact>
    Public Sub BurnedTotalsTheMinutesOfEachTab()
        Dim frm As frmDalneria = OpenCalculator()
        frm.txtWeight.Text = "60"
        frm.txtKaji01.Text = "30"       ' 60 × 0.017 × 30 × 0.94 = 28.8
        frm.txtIdou01.Text = "10"       ' 60 × 0.1349 × 10 × 0.94 = 76.1
        frm.txtSports15.Text = "20"     ' 60 × 0.0552 × 20 × 0.94 = 62.3
        ' The expected total is the sum of the three per-tab figures rounded to whole numbers: 29
        ' + 76 + 62 = 167.
        Assert.Equal(CStr(29 + 76 + 62), frm.txtSyouhiCal.Text)

        ' This clear empties the minutes on every tab and sets the burned total to "0", unlike the
        ' intake clear, which keeps typed calories.
        frm.btnSyouhiCal.PerformClick()
        Assert.Equal({"", "", ""}, {frm.txtKaji01.Text, frm.txtIdou01.Text, frm.txtSports15.Text})
        Assert.Equal("0", frm.txtSyouhiCal.Text)
    End Sub

    <Fact>
    Public Sub MinutesWithoutWeightAreRefused()
        Dim frm As frmDalneria = OpenCalculator()
        ' Dialogs is created before the minutes are typed, because the refusal box is raised by
        ' the text change itself.
        Using dlg As New Dialogs()
            frm.txtKaji02.Text = "30"
            Assert.Equal({"本日の体重を入力して下さい。"}, dlg.Messages)
            Assert.Equal("", frm.txtKaji02.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CompareShowsTheDifferenceOrAsksForTheTotals()
        Dim frm As frmDalneria = OpenCalculator()
        Using dlg As New Dialogs()
            frm.btnKekka.PerformClick()
            Assert.Equal({"摂取カロリーを計算して下さい。"}, dlg.Messages)
            frm.txtSesyuCal.Text = "1800"
            frm.txtSyouhiCal.Text = "300"
            frm.btnKekka.PerformClick()
            ' The shortfall is intake minus burned: 1800 − 300 = 1500.
            Assert.Equal("あと1500cal 消費が目安です。", frm.txtKekka.Text)
            frm.txtSyouhiCal.Text = "2000"
            frm.btnKekka.PerformClick()
            ' When burned exceeds intake, the message gives the surplus instead: 2000 − 1800 =
            ' 200.
            Assert.Equal("今日は200cal 消費できました。 目標数値は達成できましたか。", frm.txtKekka.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseHandsTheTotalsToTheSelectedLogRow()
        Dim frm As frmDalneria = OpenCalculator()
        ' Yes answers the single confirmation asked on closing. The totals then go to columns 9
        ' and 10 of the selected log row.
        Using dlg As New Dialogs() With {.Answer = DialogResult.Yes}
            frm.txtSesyuCal.Text = "1800"
            frm.txtSyouhiCal.Text = "300"
            frm.btnTojiru.PerformClick()
            Assert.False(frm.Visible)
            Assert.Single(dlg.Messages)
            Assert.Equal({"1800", "300"}, {mfrmMain.dgMydata(9, 0).Value, mfrmMain.dgMydata(10, 0).Value})
        End Using
    End Sub

End Class
