' Shows a message that the application is already running when a second launch of this
' single-instance application occurs.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            MessageBox.Show("すでに起動しています。")
        End Sub

    End Class

End Namespace
