Namespace My

    ' Windows starts a screensaver with /s (run it), /p NNNN (preview) or /c, /c:NNNN or nothing
    ' (configure).
    Partial Friend Class MyApplication

        Protected Overrides Function OnStartup(ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) As Boolean
            ' 2CUROK has no preview, so it ends at once
            If e.CommandLine.Count > 0 AndAlso LCase(Left(e.CommandLine(0), 2)) = "/p" Then Return False
            Return MyBase.OnStartup(e)
        End Function

        Protected Overrides Sub OnRun()
            Try
                MyBase.OnRun()
            Catch ex As ObjectDisposedException When Me.MainForm Is Nothing OrElse Me.MainForm.IsDisposed
                ' Mono disposes a form closed in its Load (licence declined): nothing is left to run
            End Try
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            If Me.CommandLineArgs.Count > 0 AndAlso LCase(Left(Me.CommandLineArgs(0), 2)) = "/s" Then
                Me.MainForm = Global.Alrovan.frmScreen
            Else
                Me.MainForm = Global.Alrovan.frmSettings
            End If
        End Sub
    End Class
End Namespace
