' Catches any exception that escapes the application, asks the user whether to restart, and
' restarts only on a Yes answer.
Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Choosing No leaves e.ExitApplication unchanged, so the application still shuts down
            ' after this handler returns.
            If MessageBox.Show("An unexpected error has occurred." & Environment.NewLine & "Would you like to restart the application?", _
                               AppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                System.Windows.Forms.Application.Restart()
            End If
        End Sub
    End Class
End Namespace
