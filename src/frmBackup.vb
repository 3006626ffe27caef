' Copies the settings file, the blacklist, the whitelist and each project list into a user-chosen
' backup folder, then opens frmBackupResults to report on them. All the work runs in Load, and the
' form never stays on screen. Each copied item writes its outcome to a fixed row of the shared
' exceptions table: row 0 is settings, row 1 the blacklist, row 2 the whitelist and row i+3
' project i. Column 0 holds "done", "warning" or Nothing, and column 1 holds the message. The
' settings globals are loaded by getSettings first and written back by updateSettingsFile.
Imports System.IO

Public Class frmBackup


    Dim TempString As String
    Dim strTemp As String
    Dim strTemp1 As String
    Dim TempArray() As String
    Dim TableRow As Integer
    Dim WhiteNum As Integer
    Dim ProjNum As Integer
    Dim ProjName As String = Nothing
    Dim OldProjName As String = Nothing
    Dim FileName As String
    Dim Temp1, i As Short

    ''' <summary>
    ''' Writes the settings globals back to the settings file on close, but skips this while
    ''' frmSettings exists.
    ''' </summary>
    Private Sub frmBackup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If frmSettings.Created = False Then
            updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)
        End If
    End Sub

    Private Sub frmBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' errorNum is moved forward as Load passes each stage, so the catch at the end reports the
        ' stage that failed; for example, an exception while copying a project reports 375 or 376.
        errorNum = 369
        userMessage = "Backup Error"
        errorSeverity = 2
        Try

            getSettings(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, BuiltInProjects, FirstUse, Cap)

            ' Clears the status column of every row used: three fixed rows plus one per project
            ' (with NumOfProj = 5, rows 0 to 7). This stops an earlier run's results from being
            ' listed, because frmBackupResults shows only rows whose column 0 is set.
            For i = 0 To NumOfProj + 2
                exceptions(i, 0) = Nothing
            Next


            ' "NotDefined" marks a backup folder that has never been chosen. If the user cancels
            ' either dialog, Close is called, but Load keeps running; BackupLoc is still
            ' "NotDefined", so the backup block below is skipped.
            If BackupLoc = "NotDefined" Then

                Dim X As DialogResult = MessageBox.Show("Please select the backup folder location", "Info", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                If X = Windows.Forms.DialogResult.OK Then
                    Dim fbd As New FolderBrowserDialog()
                    If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        BackupLoc = fbd.SelectedPath
                        If frmSettings.Created = True Then
                            frmSettings.lblBackup.Text = fbd.SelectedPath.ToString()
                        End If
                        errorNum = 370
                        ' Saves the chosen folder at once, so the user is not asked again next
                        ' time.
                        updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)
                    Else
                        Me.Close()
                    End If
                Else
                    Me.Close()
                End If

            End If
            'If not NotDefined - Back-up Settings file
            errorNum = 371
            userMessage = "Backup Error"
            errorSeverity = 2
            ' This check is repeated because the prompt above may have been cancelled.
            If BackupLoc <> "NotDefined" Then
                ' Stamped only once a backup runs, and before the settings file is rewritten, so
                ' the copied file carries this backup's date and time in the current culture's
                ' short formats.
                Bdate = Date.Now.ToString("d")
                Btime = Date.Now.ToString("t")
                updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)
                errorNum = 372
                userMessage = "Backup Error"
                errorSeverity = 2
                ' Settings.txt is looked up relative to the current working directory. The old
                ' copy is deleted first because File.Copy without an overwrite flag throws when
                ' the target exists. If the delete fails, row 0 is already "warning", so the Copy
                ' failure that follows keeps the delete's message and not the Copy's.
                If File.Exists("Settings.txt") Then
                    If File.Exists(BackupLoc & "\Settings.txt") Then    'Delete old Settings file, if exisits
                        Try
                            File.Delete(BackupLoc & "\Settings.txt")
                        Catch ex As Exception
                            exceptions(0, 1) = ex.Message.ToString
                            exceptions(0, 0) = "warning"
                        End Try
                    End If
                    Try
                        File.Copy("Settings.txt", BackupLoc & "\Settings.txt")  'Write new settings file to the backup folder
                        exceptions(0, 0) = "done"
                        exceptions(0, 1) = "The Settings file has been backed-up successfully"
                    Catch ex As Exception
                        If exceptions(0, 0) = Nothing Then
                            exceptions(0, 1) = ex.Message.ToString
                            exceptions(0, 0) = "warning"
                        End If
                    End Try
                End If

                'Back-up Blacklist, if available
                errorNum = 373
                ' Same delete-then-copy pattern, with the source read from the BLloc folder.
                If File.Exists(BLloc & "\Blacklist.txt") Then
                    If File.Exists(BackupLoc & "\Blacklist.txt") Then    'Delete old Black list, if exisits
                        Try
                            File.Delete(BackupLoc & "\Blacklist.txt")
                        Catch ex As Exception
                            exceptions(1, 1) = ex.Message.ToString
                            exceptions(1, 0) = "warning"
                        End Try
                    End If
                    Try
                        File.Copy(BLloc & "\Blacklist.txt", BackupLoc & "\Blacklist.txt")   'Write new BL file to the backup folder
                        exceptions(1, 0) = "done"
                        exceptions(1, 1) = "The Black List has been backed-up successfully"
                    Catch ex As Exception
                        If exceptions(1, 0) = Nothing Then
                            exceptions(1, 1) = ex.Message.ToString
                            exceptions(1, 0) = "warning"
                        End If
                    End Try
                End If


                'Back-up Whitelist, if available
                errorNum = 374
                ' Same pattern for the whitelist, with the source read from the WLloc folder.
                If File.Exists(WLloc & "\Whitelist.txt") Then
                    If File.Exists(BackupLoc & "\Whitelist.txt") Then    'Delete old White list, if exisits
                        Try
                            File.Delete(BackupLoc & "\Whitelist.txt")
                        Catch ex As Exception
                            exceptions(2, 1) = ex.Message.ToString
                            exceptions(2, 0) = "warning"
                        End Try
                    End If
                    Try
                        File.Copy(WLloc & "\Whitelist.txt", BackupLoc & "\Whitelist.txt")   'Write new WL file to the backup folder
                        exceptions(2, 1) = "The White List has been backed-up successfully"
                        exceptions(2, 0) = "done"
                    Catch ex As Exception
                        If exceptions(2, 0) = Nothing Then
                            exceptions(2, 1) = ex.Message.ToString
                            exceptions(2, 0) = "warning"
                        End If
                    End Try
                End If
                'Back-up Projects
                errorNum = 375
                ' Projects(0, i) holds the list name and Projects(2, i) its folder. For example,
                ' with i = 0, name "Work" and folder C:\Lists, the code copies C:\Lists\Work.txt
                ' to BackupLoc\Work.txt and records the outcome in row 3.
                For i = 0 To NumOfProj - 1
                    If File.Exists(Projects(2, i) & "\" & Projects(0, i) & ".txt") And Projects(0, i) <> Nothing Then
                        If File.Exists(BackupLoc & "\" & Projects(0, i) & ".txt") Then    'Delete old project list, if exisits
                            Try
                                File.Delete(BackupLoc & "\" & Projects(0, i) & ".txt")
                            Catch ex As Exception
                                exceptions(i + 3, 1) = ex.Message.ToString
                                exceptions(i + 3, 0) = "warning"
                            End Try
                        End If
                        ' Separates a copy failure from a delete failure in the error report.
                        errorNum = 376
                        Try
                            File.Copy(Projects(2, i) & "\" & Projects(0, i) & ".txt", BackupLoc & "\" & Projects(0, i) & ".txt")   'Write new project to the backup folder
                            exceptions(i + 3, 1) = "The " & Projects(0, i) & " Project List has been backed-up successfully"
                            exceptions(i + 3, 0) = "done"
                        Catch ex As Exception
                            If (exceptions(i + 3, 0) = Nothing) Then
                                exceptions(i + 3, 1) = ex.Message.ToString
                                exceptions(i + 3, 0) = "warning"
                            End If
                        End Try
                    End If
                Next
                errorNum = 377
                If frmSettings.Created = True Then
                    ' Shown in the settings window as, for example, "Last backup: 14:05,
                    ' 3/7/2024", using the values stamped above.
                    frmSettings.lblDate.Text = "Last backup: " & Btime & ",  " & Bdate
                End If
                ' The results form reads the exceptions table when it loads, so the table must be
                ' filled before this call.
                frmBackupResults.Show()
            End If
        Catch ex As Exception
            ' Any failure that the inner catches don't handle is reported with the errorNum of the
            ' stage reached.
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
        ' Reached on every path, so the backup runs at most once for each time this form is
        ' loaded.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides the form and closes it again if it reaches the Shown event, so no empty backup window
    ''' appears.
    ''' </summary>
    Private Sub frmBackup_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.Visible = False
        Me.Close()
    End Sub
End Class
