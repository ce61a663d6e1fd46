''' <summary>
''' Answers the modal windows that a test's own call opens, so that no test waits on one: each
''' message box is recorded and answered with Answer, and each other modal form is handed to
''' OnForm once (which closes it when no handler is set).
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public OnForm As Action(Of Form) = Sub(f) f.Close()

    Private WithEvents mTimer As New Timer With {.Interval = 50}
    Private ReadOnly mSeen As New HashSet(Of Form)

    Public Sub New()
        mTimer.Start()
    End Sub

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse Not mSeen.Add(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            Else
                ' Run after this tick returns, so that the timer still answers what OnForm opens.
                Dim frm As Form = f
                f.BeginInvoke(Sub() OnForm(frm))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Dispose()
    End Sub

End Class
