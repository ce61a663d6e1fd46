''' <summary>J8 graphs and J9 their print-out.</summary>
Public Class GraphTests

    ''' <summary>
    ''' Shadows TestDatabase.OpenMain within this class and also sets the period pickers before
    ''' returning.
    ''' </summary>
    Private Shared Function OpenMain(ByVal dteFrom As Date, ByVal dteTo As Date) As frmMain
        Dim frm As frmMain = TestDatabase.OpenMain()
        frm.dtpFrom.Value = dteFrom
        frm.dtpTo.Value = dteTo
        Return frm
    End Function

    <Fact>
    Public Sub PeriodUnderSevenDaysIsRefused()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        ' From 1/1 to 1/7 the dates differ by six days, and the period is refused.
        Using dlg As New Dialogs(), frm As frmMain = OpenMain(#1/1/2026#, #1/7/2026#)
            Dim lstForms As New List(Of Form)
            dlg.OnForm = Sub(f)
                             lstForms.Add(f)
                             f.Close()
                         End Sub
            frm.btnHyopreview.PerformClick()
            Assert.Equal({"期間には「７日間以上で最大１８０日以内」を指定してください。"}, dlg.Messages)
            ' No graph window was handed to OnForm, so the refusal comes before the graph opens.
            Assert.Empty(lstForms)
        End Using
    End Sub

    <Fact>
    Public Sub GraphsShowTheRowsOfThePeriod()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        ' The rows one day before and one day after the period check both bounds.
        StoreLog("2025/12/31", 75, "前日")
        StoreLog("2026/01/01", 74, "初日")
        StoreLog("2026/01/15", 73)
        StoreLog("2026/02/01", 72, "最終日")
        StoreLog("2026/02/02", 71, "翌日")
        Using dlg As New Dialogs(), frm As frmMain = OpenMain(#1/1/2026#, #2/1/2026#)
            Dim weights As Double() = Nothing, labels As String() = Nothing, strDiary As String = Nothing, bleBurnRight As Boolean
            dlg.OnForm = Sub(f)
                             Dim graph As frmgraph = CType(f, frmgraph)
                             ' The graph window is modal, so its curves are read here, before it
                             ' is closed, and checked after PerformClick returns.
                             Dim curve As ZedGraph.CurveItem = graph.zg1.GraphPane.CurveList("体重")
                             weights = Enumerable.Range(0, curve.Points.Count).Select(Function(i) curve.Points(i).Y).ToArray()
                             labels = graph.zg1.GraphPane.XAxis.Scale.TextLabels
                             strDiary = graph.txtComment.Text
                             bleBurnRight = graph.zg2.GraphPane.CurveList("消費カロリー").IsY2Axis
                             f.Close()
                         End Sub
            frm.btnHyopreview.PerformClick()
            ' Only the three rows inside the period are plotted. The 12/31 and 2/2 rows are
            ' excluded.
            Assert.Equal({74.0, 73.0, 72.0}, weights)
            ' The labels give month and day for 01/01 and 02/01, but only the day for 15.
            Assert.Equal({"01/01", "15", "02/01"}, labels)
            ' Split leaves a trailing empty element after the last comment, and the 1/15 row
            ' without a comment adds no line. CR is trimmed so either line ending matches.
            Assert.Equal({"初日", "最終日", ""}, strDiary.Split(ControlChars.Lf).Select(Function(l) l.TrimEnd(ControlChars.Cr)))
            ' Burned calories are drawn against the right-hand Y2 axis.
            Assert.True(bleBurnRight)
        End Using
    End Sub

    <Fact>
    Public Sub FailedReadIsToldAndTheGraphsStayEmpty()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        StoreLog("2026/01/02", 74)
        ' Renaming the log table makes the graph's read fail.
        Rows("ALTER TABLE t_metabolic2 RENAME TO t_metabolic2_old")
        Using dlg As New Dialogs(), graph As New frmgraph()
            graph.subSetInterface("2026/01/01", "2026/02/01", 0)
            graph.Show()
            ' After the failed read, the weight curve exists but holds no points.
            Assert.Equal(0, graph.zg1.GraphPane.CurveList("体重").Points.Count)
            Assert.Contains(dlg.Messages, Function(m) m.StartsWith("データ読み込み中にエラーが発生しました。"))
        End Using
    End Sub

    <Fact>
    Public Sub PrintShowsThePreviewOfOnePage()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        StoreLog("2026/01/02", 74)
        Using dlg As New Dialogs(), frm As frmMain = OpenMain(#1/1/2026#, #2/1/2026#)
            Dim lstPreview As New List(Of Drawing.Printing.PrintDocument)
            dlg.OnForm = Sub(f)
                             If TypeOf f Is PrintPreviewDialog Then
                                 lstPreview.Add(CType(f, PrintPreviewDialog).Document)
                                 f.Close()
                                 Return
                             End If
                             Dim graph As frmgraph = CType(f, frmgraph)
                             ' btnPrint opens a PrintPreviewDialog, which reaches OnForm as well;
                             ' the branch above records its document and closes it.
                             graph.btnPrint.PerformClick()
                             ' PreviewPrintController renders pages in memory, so printing runs
                             ' without a printer and the page count can be checked.
                             Dim ctl As New Drawing.Printing.PreviewPrintController()
                             graph.PrintDocument1.PrintController = ctl
                             graph.PrintDocument1.Print()
                             Assert.Single(ctl.GetPreviewPageInfo())
                             f.Close()
                         End Sub
            frm.btnHyopreview.PerformClick()
            Assert.Equal({"グラフ"}, lstPreview.Select(Function(d) d.DocumentName))
            Assert.Empty(dlg.Messages)
        End Using
    End Sub

End Class
