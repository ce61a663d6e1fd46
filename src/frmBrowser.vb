' Shows a web page in a window: Show navigates the embedded browser to the given address and then
' opens the form; a failure goes to gsubADOErrMessage instead.
Option Strict Off
Option Explicit On
Public Class frmBrowser

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Overloads Sub Show(ByVal strUrl As String)
        On Error GoTo errRtn

        WebBrowser1.Navigate(New Uri(strUrl))
        Me.Show()
exitRtn:
        On Error GoTo 0
        Exit Sub
errRtn:
        gsubADOErrMessage("メタボリックバスター", "")
        Resume exitRtn
    End Sub
End Class
