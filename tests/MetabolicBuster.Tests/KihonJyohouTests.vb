''' <summary>J2 first registration, J3 start-up password, J10 change of basic information.</summary>
Public Class KihonJyohouTests

    ''' <summary>
    ''' Every required field is filled with a valid value except the name, which is passed in so the
    ''' same helper can produce a refused form and a complete one.
    ''' </summary>
    Private Shared Sub Fill(ByVal frm As frmKihonJyohou, ByVal strName As String)
        frm.txtName.Text = strName
        frm.cmbSex.SelectedItem = "女性"
        frm.txtShintyou.Text = "160"
        frm.txtAge.Text = "30"
        frm.txtPassword.Text = "abc"
    End Sub

    <Fact>
    Public Sub RefusedThenCompleteFormIsSavedOpensTheMainWindowAndEnds()
        NewDatabase()
        Dim strMainName As String = Nothing
        Using dlg As New Dialogs(), frm As New frmKihonJyohou()
            ' After a successful save, the main window opens modally and reaches this handler.
            dlg.OnForm = Sub(f)
                             strMainName = CType(f, frmMain).lblName.Text
                             f.Close()
                         End Sub
            frm.Show()
            Fill(frm, "")
            frm.OK_Button.PerformClick()
            Application.DoEvents()
            Assert.Equal({"名前を入力して下さい。"}, dlg.Messages)
            ' The refused field is marked pink.
            Assert.Equal(Drawing.Color.Pink, frm.txtName.BackColor)
            ' Nothing is saved after the refusal: row 1 stays empty.
            Assert.Equal({"1|||"}, Rows("SELECT ID, Namae, Passwd, Age FROM t_metabolic1"))
            Fill(frm, "花子")
            frm.OK_Button.PerformClick()
            Assert.Equal("花子様", strMainName)
            ' Once the main window closes, the registration form disposes itself, which ends the
            ' program.
            Assert.True(frm.IsDisposed)
        End Using
        Assert.Equal({"1|花子|女性|160|abc|30"}, Rows("SELECT ID, Namae, Seibetu, Shintyou, Passwd, Age FROM t_metabolic1"))
    End Sub

    ''' <summary>Starts the program's first window with a password stored; OnPassword answers the dialog.</summary>
    Private Shared Function StartWithPassword(ByVal dlg As Dialogs, ByVal OnPassword As Action(Of frmPassword)) As List(Of String)
        OpenNewDatabase()
        StoreKihon("太郎", "pw")
        ' Clearing these globals makes the form read the name and password from the database, not
        ' from values left by an earlier test.
        gstrName = "" : gstrPasswd = ""
        Dim lstMain As New List(Of String)
        dlg.OnForm = Sub(f)
                         If TypeOf f Is frmPassword Then
                             OnPassword(CType(f, frmPassword))
                         Else
                             lstMain.Add(CType(f, frmMain).lblName.Text)
                             f.Close()
                         End If
                     End Sub
        Using frm As New frmKihonJyohou()
            frm.Show()
            Application.DoEvents()
            ' With a password stored, the form hides itself and shows the password dialog, which
            ' OnForm answers.
            Assert.False(frm.Visible)
        End Using
        Return lstMain
    End Function

    <Fact>
    Public Sub OnlyTheStoredPasswordOpensTheMainWindow()
        Using dlg As New Dialogs()
            Dim lstMain As List(Of String) = StartWithPassword(dlg, Sub(f)
                                                                      f.txtPassword.Text = "wrong"
                                                                      f.OK_Button.PerformClick()
                                                                      ' A wrong password leaves the dialog open;
                                                                      ' frmPassword clears the box for another try.
                                                                      Assert.True(f.Visible)
                                                                      f.txtPassword.Text = "pw"
                                                                      f.OK_Button.PerformClick()
                                                                  End Sub)
            Assert.Equal({"パスワードが違います。"}, dlg.Messages)
            ' The main window opened once, titled with the stored name plus 様.
            Assert.Equal({"太郎様"}, lstMain)
        End Using
    End Sub

    <Fact>
    Public Sub CancelAtThePasswordEndsWithoutTheMainWindow()
        Using dlg As New Dialogs()
            ' Cancel closes the dialog, so no main window opens and no message is shown.
            Dim lstMain As List(Of String) = StartWithPassword(dlg, Sub(f) f.Cancel_Button.PerformClick())
            Assert.Empty(lstMain)
            Assert.Empty(dlg.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ChangedBasicInformationRefreshesTheMainWindow()
        OpenNewDatabase()
        StoreKihon("太郎", "pw")
        Using dlg As New Dialogs(), frm As frmMain = OpenMain()
            dlg.OnForm = Sub(f)
                             Dim fKihon As frmKihonJyohou = CType(f, frmKihonJyohou)
                             Assert.Equal("太郎", fKihon.txtName.Text)
                             fKihon.txtName.Text = "次郎"
                             fKihon.txtShintyou.Text = "180"
                             fKihon.OK_Button.PerformClick()
                         End Sub
            ' The change button opens the basic information form modally; after its OK, the main
            ' window must show the new name and an ideal weight worked out from the new height.
            frm.btnHenkou.PerformClick()
            Assert.Equal("次郎様", frm.lblName.Text)
            Assert.Equal("71.28kg", frm.lblRisou.Text)
            Assert.Empty(dlg.Messages)
        End Using
        ' The password is kept, since the change form was not made to alter it.
        Assert.Equal({"次郎|180|pw"}, Rows("SELECT Namae, Shintyou, Passwd FROM t_metabolic1"))
    End Sub

End Class
