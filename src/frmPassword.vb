''' <summary>
''' Asks for the start-up password stored in the basic information (gstrPasswd). Only the right
''' password opens the main window; キャンセル closes the dialog, and frmKihonJyohou then ends the
''' program.
''' </summary>
Public Class frmPassword

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If Trim(txtPassword.Text) = "" Then
            MsgBox("パスワードを入力して下さい。", MsgBoxStyle.Exclamation, "パスワード")
        ElseIf Trim(txtPassword.Text) <> gstrPasswd Then
            MsgBox("パスワードが違います。", MsgBoxStyle.Exclamation, "パスワード")
        Else
            'メイン画面表示
            Me.Hide()

            Dim frmMain As New frmMain()
            frmMain.ShowDialog()
            frmMain.Close()
            frmMain.Dispose()
            frmMain = Nothing

            Me.Close()
            Exit Sub
        End If

        txtPassword.Text = ""
        txtPassword.Focus()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub frmPassword_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtPassword.Focus()
    End Sub

End Class
