' Stand-in for the desktop shell's opening of a URL. Debian's Mono looks up xdg-open for
' Process.Start of a URL but never runs it, so the program's web links could not reach a browser.
' This replaces the one member the program calls, Process.Start(url), and hands the URL to
' xdg-open, the desktop's way of opening it. Compiled into the program on systems other than
' Windows; a type of the same name in the program takes precedence over System's.
Namespace Global.System.Diagnostics

    Public Class Process

        ''' <summary>
        ''' Runs xdg-open with the URL. A missing xdg-open raises the Win32Exception that the
        ''' program's callers report.
        ''' </summary>
        Public Shared Function Start(ByVal fileName As String) As Process
            Dim psi As New ProcessStartInfo("xdg-open", """" & fileName & """") With {.UseShellExecute = False}
            Try
                GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process").GetMethod("Start", New Type() {GetType(ProcessStartInfo)}).Invoke(Nothing, New Object() {psi})
            Catch ex As Reflection.TargetInvocationException
                Throw ex.InnerException
            End Try
            Return New Process()
        End Function

    End Class

End Namespace
