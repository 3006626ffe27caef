''' <summary>
''' Lists one row per backup outcome recorded in exceptions.
''' </summary>
Public Class frmBackupResults
    Private Sub frmBackupResults_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' During application shutdown, closing this window also closes the startup form and exits.
        ' Not again from the exit's own closing of this form, which Mono raises.
        If AppClosing = True And e.CloseReason <> CloseReason.ApplicationExitCall Then
            frmstartup.Close()
            Application.Exit()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    Private Sub frmBackupResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        errorNum = 378
        userMessage = "Backup Error"
        errorSeverity = 2
        Try
            Dim TableRow As Short = 0
            Dim i As Short
            ' Uses the same range the backup cleared. TableRow counts only the rows added, so it
            ' falls behind i when a row is skipped.
            For i = 0 To NumOfProj + 2
                If exceptions(i, 0) <> Nothing Then
                    'Display output window if not suppressed
                    dgvBackup.Rows.Add()
                    ' Any status other than "done" gets the NotDone image.
                    If exceptions(i, 0) = "done" Then
                        dgvBackup.Item("Pic", TableRow).Value = Done
                    Else
                        dgvBackup.Item("Pic", TableRow).Value = NotDone
                    End If
                    dgvBackup.Item("Result", TableRow).Value = exceptions(i, 1)
                    TableRow = TableRow + 1
                End If
            Next
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
     
    End Sub
End Class
