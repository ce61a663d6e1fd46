''' <summary>J5 main window, J6 diet period and goal, J7 daily log with its date column, J17 end.</summary>
Public Class MainWindowTests

    ''' <summary>Focus leaves the log grid, as when a button is clicked.</summary>
    Private Shared Sub LeaveGrid(ByVal frm As frmMain)
        ' Calls the protected OnLeave on the grid through reflection, so the grid's Leave handling
        ' runs the way it would when focus moves to a button, without needing real focus during
        ' the test.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.dgMydata, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ShowsBasicInformationAndTheStoredLog()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        ' The rows are stored out of date order on purpose, so the assertions on the grid show
        ' that it lists them by ascending date.
        StoreLog("2026/01/02", 71)
        StoreLog("2026/01/01", 72)
        Using frm As frmMain = OpenMain()
            Assert.Equal({"太郎様", "男性", "170cm", "63.58kg", "40才"}, {frm.lblName.Text, frm.lblSex.Text, frm.lblShintyou.Text, frm.lblRisou.Text, frm.lblAge.Text})
            ' Column 1 of the grid holds the date text and column 2 holds the weight.
            Assert.Equal(2, frm.dgMydata.RowCount)
            Assert.Equal({"2026/01/01", "2026/01/02"}, {frm.dgMydata(1, 0).Value, frm.dgMydata(1, 1).Value})
            ' The weight comes back as a Single, not as text.
            Assert.Equal(72.0F, frm.dgMydata(2, 0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub PeriodAndGoalAreStoredAtOnceWithTheDailyTarget()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        Using frm As frmMain = OpenMain()
            frm.dtpFrom.Value = #1/1/2026#
            frm.dtpTo.Value = #1/31/2026#
            ' Setting the goal weight is the last change, and the daily target label is expected
            ' to update right away, with no save button.
            frm.cmbWeight.SelectedValue = 3.0F
            Assert.Equal("720kcal", frm.lblMeyasu.Text)
        End Using
        ' Runs after the window is disposed, so it shows the period and goal were already written
        ' when they were set.
        Assert.Equal({"2026/01/01|2026/01/31|3"}, Rows("SELECT KikanFrom, KikanTo, MokuhyoWeight FROM t_metabolic1"))
    End Sub

    <Fact>
    Public Sub SavedRowComesBackWithItsBmi()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        ' Messages records the text of each message the window shows during the test.
        Using dlg As New Dialogs(), frm As frmMain = OpenMain()
            ' A new row starts with today's date in yyyy/MM/dd form.
            frm.btnShinki.PerformClick()
            Assert.Equal(Format(Date.Today, "yyyy/MM/dd"), frm.dgMydata(1, 0).Value)
            frm.dgMydata(2, 0).Value = "68"
            frm.dgMydata(11, 0).Value = "散歩"
            LeaveGrid(frm)
            frm.btnSave.PerformClick()
            Assert.Equal({"データを更新しました。"}, dlg.Messages)
            ' 68 / 1.70² is 23.529, which rounds to 23.53. Column 3 is filled in from the save.
            Assert.Equal("23.53", CStr(frm.dgMydata(3, 0).Value))
        End Using
        Assert.Equal({Format(Date.Today, "yyyy/MM/dd") & "|68|23.53|散歩"}, Rows("SELECT Hiduke, Taijyuu, BMI, Nikki_Comment FROM t_metabolic2"))
    End Sub

    <Fact>
    Public Sub DatePickedInTheCalendarIsStoredAsText()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        Using dlg As New Dialogs(), frm As frmMain = OpenMain()
            frm.btnShinki.PerformClick()
            ' Edits the date cell through its calendar editor, as a user would, instead of
            ' assigning the cell value directly.
            frm.dgMydata.CurrentCell = frm.dgMydata(1, 0)
            Assert.True(frm.dgMydata.BeginEdit(True))
            CType(frm.dgMydata.EditingControl, CalendarEditingControl).Value = #3/5/2026#
            frm.dgMydata.EndEdit()
            LeaveGrid(frm)
            frm.btnSave.PerformClick()
            ' After the calendar edit the cell holds text, not a Date.
            Assert.Equal("2026/03/05", frm.dgMydata(1, 0).Value)
        End Using
        Assert.Equal({"2026/03/05"}, Rows("SELECT Hiduke FROM t_metabolic2"))
    End Sub

    <Fact>
    Public Sub DuplicateOrInvalidDateStopsTheSave()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        Using dlg As New Dialogs(), frm As frmMain = OpenMain()
            frm.btnShinki.PerformClick()
            ' Both new rows get today's date, so the first save meets a duplicate date.
            frm.btnShinki.PerformClick()
            LeaveGrid(frm)
            frm.btnSave.PerformClick()
            ' The second row is then given a date that cannot exist.
            frm.dgMydata(1, 1).Value = "2026/13/40"
            LeaveGrid(frm)
            frm.btnSave.PerformClick()
            Assert.Equal({"日付が重複しています。", "正しい日付を指定してください。"}, dlg.Messages)
        End Using
        ' Neither save wrote any row.
        Assert.Empty(Rows("SELECT * FROM t_metabolic2"))
    End Sub

    <Fact>
    Public Sub EndClosesTheMainWindow()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        Dim frm As frmMain = OpenMain()
        frm.btnEnd.PerformClick()
        ' End disposes the window, which is why this test needs no Using block.
        Assert.True(frm.IsDisposed)
    End Sub

End Class
