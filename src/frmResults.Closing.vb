Partial Public Class frmResults
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before FormClosed below. With backups on it leaves the application running, so that
    ''' FormClosed can make the backup. The event args are read only for the close reason, so this
    ''' handler never cancels closing.
    ''' </summary>
    Private Sub frmResults_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit closes every form, this one included, and Mono raises its closing events
        ' again from there; the exit under way needs no second one.
        If e.CloseReason = CloseReason.ApplicationExitCall Or AutoBackup Then Exit Sub
        frmstartup.Close()
        Application.Exit()
    End Sub

    Private Sub frmResults_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' With backups on, the backup form is shown instead of exiting here.
        If AutoBackup = True Then
            ' Both flags are set before Show, so they are already in place when the backup form
            ' loads.
            AppClosing = True
            AutoBackupInitiated = True
            frmBackup.Show()
            ' The backup results window ends the application when it closes. With no backup made,
            ' as when the folder prompt is cancelled, there is none, and the application ends here.
            If Not frmBackupResults.Visible Then Application.Exit()
        Else
            ' Without a backup, closing this window ends the whole application.
            Application.Exit()
        End If
    End Sub

End Class
