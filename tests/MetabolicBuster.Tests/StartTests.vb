''' <summary>J1: the start reads the settings file and opens the database.</summary>
Public Class StartTests

    <Fact>
    Public Sub ShippedIniFillsTheDatabaseSettings()
        NewDatabase()
        ' Reads the ini that ships next to the program.
        Assert.True(bolfunIniRead())
        gsubCommOpenDatabase()
        Assert.Equal("Microsoft.Jet.OLEDB.4.0", gfundbCommGetDatabase().DBProvider)
        Assert.Equal(FileIO.SpecialDirectories.CurrentUserApplicationData & "\MetabolicBuster.db", gfundbCommGetDatabase().DBSource)
    End Sub

    <Fact>
    Public Sub MissingIniIsReported()
        ' Moves the shipped ini aside. Tests run one at a time in this assembly, so no other test
        ' sees it missing.
        Dim strIni As String = IO.Path.Combine(AppDir, "MetabolicMaster.ini")
        IO.File.Move(strIni, strIni & ".away")
        Try
            Assert.False(bolfunIniRead())
        Finally
            ' Puts the ini back even if the assertion fails, because later tests read it.
            IO.File.Move(strIni & ".away", strIni)
        End Try
    End Sub

    <Fact>
    Public Sub MissingDatabaseDoesNotOpen()
        ' Deletes the new database so that the ini points to a file that does not exist.
        IO.File.Delete(NewDatabase())
        Assert.True(bolfunIniRead())
        Assert.ThrowsAny(Of Exception)(Sub() gsubCommOpenDatabase())
        Assert.False(gfunbleCommIsOpenDatabase())
    End Sub

    <Fact>
    Public Sub SecondLaunchIsToldInTheRunningCopy()
        Dim app As Object = Global.MetabolicBuster.My.MyProject.Application
        Using dlg As New Dialogs()
            ' Raises the application's second-instance event through reflection, with an empty
            ' command line, as a second launch would.
            GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnStartupNextInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(app, {New ApplicationServices.StartupNextInstanceEventArgs(New Collections.ObjectModel.ReadOnlyCollection(Of String)({}), True)})
            ' Lets the queued message appear before the assertion checks it.
            Application.DoEvents()
            Assert.Equal({"すでに起動しています。"}, dlg.Messages)
        End Using
    End Sub

End Class
