Option Strict Off
Option Explicit On
Public Class frmBrowser

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Public Overloads Sub Show(ByVal strUrl As String)
        On Error GoTo L1

        ' New Uri throws on a relative or malformed string; the handler then shows a message and
        ' the form stays hidden.
        WebBrowser1.Navigate(New Uri(strUrl))
        Me.Show()
L0:
        On Error GoTo 0
        Exit Sub
L1:
        gsubADOErrMessage("メタボリックバスター", "")
        Resume L0
    End Sub
End Class
