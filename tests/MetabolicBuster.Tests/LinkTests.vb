''' <summary>J11 tip pages and J12 web links of the main window and the calculator.</summary>
Public Class LinkTests

    ''' <summary>
    ''' Five levels up from the test output directory is the stubs directory; the PATH change below
    ''' puts its xdg-open first.
    ''' </summary>
    Private Shared ReadOnly StubDir As String = IO.Path.GetFullPath(IO.Path.Combine(AppDir, "..", "..", "..", "..", "..", "stubs"))

    <Fact>
    Public Sub TipButtonsOpenTheirLocalPages()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        Using dlg As New Dialogs(), frm As frmMain = OpenMain()
            ' Each tip button opens its own non-modal browser window.
            For Each btn As Button In {frm.btnSupport, frm.btnTounyoubyou, frm.btnDiet, frm.btnKouketuatu, frm.btnBmi}
                btn.PerformClick()
            Next
            ' Mono's WebBrowser has no engine here and keeps no Url: the pages opened are checked by
            ' the windows that show and by the files shipped beside the program.
            Dim pages = Application.OpenForms.OfType(Of frmBrowser)().Where(Function(f) f.Visible).ToList()
            Assert.Equal(5, pages.Count)
            Assert.All({"support.html", "diabetes.html", "diet.html", "ketuatu.html", "bmi.html"}, Sub(p) Assert.True(IO.File.Exists(IO.Path.Combine(gstrAppPath, p))))
            Assert.Equal("サポートについて", pages(0).Text)
            Assert.Empty(dlg.Messages)
            pages.ForEach(Sub(f) f.Dispose())
        End Using
    End Sub

    <Fact>
    Public Sub WebLinksReachTheBrowserOrReportItsFailure()
        OpenNewDatabase()
        StoreKihon("太郎", "")
        ' The temporary file named by BROWSER_STUB_LOG collects each URL handed to the xdg-open in
        ' the stubs directory.
        Dim strLog As String = IO.Path.GetTempFileName()
        Dim strPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("BROWSER_STUB_LOG", strLog)
        Using dlg As New Dialogs(), frm As frmMain = OpenMain()
            Try
                ' Putting the stubs directory first makes Process.Start's xdg-open resolve to the
                ' script there.
                Environment.SetEnvironmentVariable("PATH", StubDir & IO.Path.PathSeparator & strPath)
                frm.btnHelp.PerformClick()
                frm.btnDalneria.PerformClick()
                Dim dal As frmDalneria = Application.OpenForms.OfType(Of frmDalneria)().Single(Function(f) f.Visible)
                For Each btn As Button In {dal.btnHelp, dal.btnHonSaito, dal.btnDaietto}
                    btn.PerformClick()
                Next
                Assert.Empty(dlg.Messages)

                ' With no xdg-open on PATH, the launch throws, and the program reports the failure
                ' by message box.
                Environment.SetEnvironmentVariable("PATH", "/nonexistent")
                frm.btnHelp.PerformClick()
                Assert.Equal("ブラウザの起動に失敗しました。", dlg.Messages.Last())
                dal.Dispose()
            Finally
                ' PATH is restored in Finally so that later tests in the same process keep a
                ' working one.
                Environment.SetEnvironmentVariable("PATH", strPath)
            End Try
        End Using
        ' The xdg-open runs are not awaited, so the sleep gives them time to write the log.
        Threading.Thread.Sleep(500)
        ' The lines are sorted because the launches may finish in any order. The failed launch
        ' adds no line, leaving four from the four successful clicks.
        Assert.Equal({"http://diet.vendor.example/", "http://help.vendor.example/", "http://www.help-site.example/", "http://www.vendor.example/"}, IO.File.ReadAllLines(strLog).OrderBy(Function(l) l))
    End Sub

End Class
