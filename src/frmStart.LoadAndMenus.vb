' Runs the main form's startup, shutdown and menu commands. On load it picks the window title and
' which licence menu items show from the Trial, Lite and Pro flags, then fills up to four
' recent-file items from MRU. Choosing one of those items, or a saved .dat file from the dialog,
' shows frmResults, hides this form and passes the path to openFile. When AutoBackup is on, the
' first close is held back so frmBackup can run. The handlers that call treatError set errorNum,
' userMessage and errorSeverity before their Try, so the Catch reports that handler's own code.
Imports Word = Microsoft.Office.Interop.Word
Imports System.Security.Cryptography
Imports System.IO
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports Microsoft.Win32

Partial Public Class frmStart
    Inherits System.Windows.Forms.Form

    Private Sub frmStart_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        errorNum = 186
        userMessage = ""
        errorSeverity = 2
        Try
            ' AutoBackupInitiated is tested first and set before frmBackup is shown, so the close
            ' is cancelled at most once and a later close passes straight through. With AutoBackup
            ' off, nothing is cancelled and AppClosing is left as it was.
            If Not AutoBackupInitiated Then
                If AutoBackup Then
                    AppClosing = True
                    e.Cancel = True
                    AutoBackupInitiated = True
                    frmBackup.Show()
                End If
            End If
            ' These lines run whether or not the close was just cancelled, so frmstartup is closed
            ' and the shared Word references are cleared either way.
            frmstartup.Close()
            objWord = Nothing
            oDoc = Nothing
            doc = Nothing
            objRange = Nothing
            
           
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

   
    Private Sub frmStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        errorNum = 187
        userMessage = ""
        errorSeverity = 1
        Try
            
            frmstartup.Visible = False
            frmstartup.Hide()
            ' Trial is tested before Lite, so a run with both flags set gets the trial title and
            ' the Register label. Only the Trial branch hides DeactivateSWToolStripMenuItem, only
            ' the Pro branch hides PROToolStripMenuItem, and the Lite branch changes no menu
            ' items.
            If Trial Then
                AppTitle = "ElreFen " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
                PROToolStripMenuItem.Text = "Register"
                DeactivateSWToolStripMenuItem.Enabled = False
                DeactivateSWToolStripMenuItem.Visible = False
            ElseIf Lite Then
                AppTitle = "ElreFen Lite " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
            Else
                AppTitle = "ElreFen Pro " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
                PROToolStripMenuItem.Enabled = False
                PROToolStripMenuItem.Visible = False
           
            End If
            Me.Text = AppTitle

            ' From here on, a failure is reported with the MRU message and severity 2 instead of
            ' the values set at the top of the handler.
            userMessage = "Failed to read MRU"
            errorSeverity = 2
            ' MRU is read straight after MRUget, in slots 0 to 3, and each slot feeds the menu
            ' item with the same digit.
            MRUget(MRU)
            ' Each slot is checked on its own, so gaps are allowed. With only slots 0 and 2 set,
            ' the Open menu gets the separator, MRU0 and MRU2. The separator is added only
            ' together with slot 0, so entries in slots 1 to 3 alone appear without it.
            If MRU(0) <> Nothing Then
                MRU0.Text = MRU(0).ToString
                OpenToolStripMenuItem.DropDownItems.Add(separator)
                OpenToolStripMenuItem.DropDownItems.Add(MRU0)
            End If
            If MRU(1) <> Nothing Then
                MRU1.Text = MRU(1).ToString

                OpenToolStripMenuItem.DropDownItems.Add(MRU1)
            End If
            If MRU(2) <> Nothing Then
                MRU2.Text = MRU(2).ToString

                OpenToolStripMenuItem.DropDownItems.Add(MRU2)
            End If
            If MRU(3) <> Nothing Then
                MRU3.Text = MRU(3).ToString

                OpenToolStripMenuItem.DropDownItems.Add(MRU3)
            End If


        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

   
    ''' <summary>
    ''' Like the other MouseMove and MouseLeave handlers here, this one has an empty body and does
    ''' nothing when its event fires.
    ''' </summary>
    Private Sub ToolsToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolsToolStripMenuItem.MouseMove
    End Sub

    Private Sub ToolsToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolsToolStripMenuItem.MouseLeave
    End Sub

    Private Sub HelpToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HelpToolStripMenuItem.MouseMove
    End Sub

    Private Sub HelpToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.MouseLeave
    End Sub


    ''' <summary>
    ''' Show keeps frmSettings non-modal, so this form stays usable while settings are open.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem1.Click
        frmSettings.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SettingsToolStripMenuItem1.MouseMove
    End Sub

    Private Sub SettingsToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem1.MouseLeave
    End Sub


    Private Sub SearchTheWEBToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTheWEBToolStripMenuItem1.Click
        ' Process.Start hands the address to the shell, which opens it in the default browser. The
        ' same is true of the other web and mailto links below.
        Diagnostics.Process.Start("http://www.product-site.example/search.html")
    End Sub

    Private Sub SearchTheWEBToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchTheWEBToolStripMenuItem1.MouseMove
    End Sub

    Private Sub SearchTheWEBToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTheWEBToolStripMenuItem1.MouseLeave
    End Sub

    Private Sub ElreFenHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElreFenHelpToolStripMenuItem.Click

        errorNum = 188
        userMessage = ""
        errorSeverity = 3
        Try
            ' The relative name is resolved against the process's current directory, not the
            ' executable's folder, so both the check and the start depend on the directory the
            ' program was started in.
            If File.Exists("overview.html") Then
                ' The shell opens the page with whatever program is registered for .html files.
                Diagnostics.Process.Start("overview.html")

            Else
                MsgBox("The Help file was not found", , AppTitle)
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub ElreFenHelpToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElreFenHelpToolStripMenuItem.MouseLeave
    End Sub

    Private Sub ElreFenHelpToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ElreFenHelpToolStripMenuItem.MouseMove
    End Sub


    Private Sub SendFeedbackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendFeedbackToolStripMenuItem.Click
        ' A mailto address starts the default mail client with the recipient filled in.
        Diagnostics.Process.Start("mailto:support@product-site.example")
    End Sub

    Private Sub SendFeedbackToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendFeedbackToolStripMenuItem.MouseLeave
    End Sub

    Private Sub SendFeedbackToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SendFeedbackToolStripMenuItem.MouseMove
    End Sub

    Private Sub TellAFriendToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TellAFriendToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

    Private Sub CheckForNewVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForNewVersionToolStripMenuItem.Click

        ' DoEvents lets pending window messages be handled before the download below blocks the UI
        ' thread.
        System.Windows.Forms.Application.DoEvents()

        Dim a(1), webVer(1) As String

        Dim webMajor As Short

        Dim webMinor As Short 'Converts the strings to a shorts
        ' siteVersion starts at 0 and 0, so a site major that stays at or parses to 0 is caught by
        ' the check further down.
        Dim siteVersion(1) As Short
        siteVersion(0) = 0
        siteVersion(1) = 0
        Dim webVersion As New Net.WebClient
        Dim reader As StreamReader
        Dim s As String
        Try
            ' OpenRead blocks until the reply arrives. A download or read failure goes to the
            ' Catch, and so does text without a dot, because webVer(1) is then out of range. The
            ' Catch shows frmNewVer with Ver False.
            reader = New StreamReader(webVersion.OpenRead("http://www.product-site.example/version.txt"))
            s = reader.ReadToEnd() ' e.g. 4.51
            reader.Close()
            ' Example: the text 4.51 splits into 4 and 51, which become siteVersion(0) and
            ' siteVersion(1).
            webVer = Split(s, ".")
            siteVersion(0) = strToInt(webVer(0)) 'major version
            siteVersion(1) = strToInt(webVer(1)) 'minor version
        Catch ex As Exception
            Ver = False
            frmNewVer.Show()
            Exit Sub

        End Try


        ' webMajor and webMinor hold the running assembly's own Major and Minor, passed through
        ' the string array a and strToInt.
        a(0) = My.Application.Info.Version.Major
        a(1) = My.Application.Info.Version.Minor

        webMajor = strToInt(a(0))
        webMinor = strToInt(a(1)) 'Converts the strings to a integers


        ' A site major of 0 is handled like a failed check: Ver False and frmNewVer shown.
        If siteVersion(0) = 0 Then
            Ver = False
            frmNewVer.Show()
            Exit Sub
        End If
        ' Majors decide first, and minors are compared only when the majors match. Example: site
        ' 4.51 against a running 4.50 gives equal majors and 51 > 50, so Ver and MinorVer are set.
        ' Site 5.0 against 4.50 sets MajorVer instead. A site version that is not higher gets the
        ' up-to-date message.
        If siteVersion(0) > webMajor Then
            Ver = True
            MajorVer = True
            frmNewVer.Show()
        ElseIf siteVersion(0) = webMajor Then
            If siteVersion(1) > webMinor Then
                Ver = True
                MinorVer = True
                frmNewVer.Show()
            Else
                MsgBox("You have an up-to-date version", , AppTitle)
            End If
        Else
            MsgBox("You have an up-to-date version", , AppTitle)
        End If
    End Sub

    Private Sub CheckForNewVersionToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckForNewVersionToolStripMenuItem.MouseLeave
    End Sub

    Private Sub CheckForNewVersionToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckForNewVersionToolStripMenuItem.MouseMove
    End Sub


    Private Sub VisitWwwElreFencomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitWwwElreFencomToolStripMenuItem.Click
        Diagnostics.Process.Start("http://www.product-site.example")
    End Sub

    Private Sub VisitWwwElreFencomToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisitWwwElreFencomToolStripMenuItem.MouseLeave
    End Sub

    Private Sub VisitWwwElreFencomToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VisitWwwElreFencomToolStripMenuItem.MouseMove
    End Sub

    Private Sub AboutElreFenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutElreFenToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

    Private Sub AboutElreFenToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutElreFenToolStripMenuItem.MouseLeave
    End Sub

    Private Sub AboutElreFenToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AboutElreFenToolStripMenuItem.MouseMove

    End Sub

    

    Private Sub BackupDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupDatabaseToolStripMenuItem.Click
        
        ' Lite runs get frmBuyPRO instead of a backup. Otherwise Show raises frmBackup's Load the
        ' first time the form is displayed, and the form is hidden again right after.
        If Lite Then
            frmBuyPRO.Show()
        Else
            frmBackup.Show()
            frmBackup.Visible = False
        End If
    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupDatabaseToolStripMenuItem.MouseLeave
    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackupDatabaseToolStripMenuItem.MouseMove
    End Sub

    Private Sub PROToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PROToolStripMenuItem.Click
        ' ActivatePRO is set before runDreamKey is called, so that call runs with it True.
        ActivatePRO = True
        runDreamKey()
    End Sub

    Private Sub PROToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PROToolStripMenuItem.MouseLeave
    End Sub

    Private Sub PROToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PROToolStripMenuItem.MouseMove
    End Sub

    Private Sub DeactivateSWToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeactivateSWToolStripMenuItem.Click
        endDreamKey()
    End Sub

    Private Sub DeactivateSWToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeactivateSWToolStripMenuItem.MouseLeave
    End Sub

    Private Sub DeactivateSWToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DeactivateSWToolStripMenuItem.MouseMove
    End Sub

    Private Sub OpenSavedFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSavedFileToolStripMenuItem.Click

        errorNum = 189
        userMessage = ""
        errorSeverity = 2
        Try
            OpenFileDialog1.Filter = "ElreFen Results (*.dat)|*.dat"
            OpenFileDialog1.DefaultExt = "dat"
            OpenFileDialog1.Title = "Open Results Table"
            ' Clearing FileName stops the dialog from offering the previously chosen file.
            OpenFileDialog1.FileName = ""
            ' Nothing changes on Cancel. Only on OK is frmResults shown and this form hidden, both
            ' before openFile is given the chosen path.
            If Me.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim LoadFileName As String
                LoadFileName = OpenFileDialog1.FileName
                frmResults.Show()
                Me.Visible = False

                openFile(LoadFileName)
            End If

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub MRU0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MRU0.Click

        Dim LoadFileName As String

        errorNum = 190
        userMessage = ""
        errorSeverity = 2
        Try
            ' The path is this item's text, as set from MRU(0) in frmStart_Load. The steps match
            ' OpenSavedFileToolStripMenuItem_Click without the dialog, and errorNum 190 keeps this
            ' item's failures apart from the other three items' 191 to 193.
            LoadFileName = MRU0.Text
            frmResults.Show()
            Me.Visible = False

            openFile(LoadFileName)
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub MRU1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MRU1.Click

        Dim LoadFileName As String

        errorNum = 191
        userMessage = ""
        errorSeverity = 2
        Try
            ' These are the same steps as MRU0_Click, reading the path that frmStart_Load copied
            ' from MRU(1).
            LoadFileName = MRU1.Text
            frmResults.Show()
            Me.Visible = False

            openFile(LoadFileName)
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub MRU2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MRU2.Click

        Dim LoadFileName As String

        errorNum = 192
        userMessage = ""
        errorSeverity = 2
        Try
            ' These are the same steps as MRU0_Click, reading the path that frmStart_Load copied
            ' from MRU(2).
            LoadFileName = MRU2.Text
            frmResults.Show()
            Me.Visible = False

            openFile(LoadFileName)
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub MRU3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MRU3.Click

        Dim LoadFileName As String

        errorNum = 193
        userMessage = ""
        errorSeverity = 2
        Try
            ' These are the same steps as MRU0_Click, reading the path that frmStart_Load copied
            ' from MRU(3).
            LoadFileName = MRU3.Text
            frmResults.Show()
            Me.Visible = False

            openFile(LoadFileName)
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub FollowUsOnFacebookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowUsOnFacebookToolStripMenuItem.Click
        ' The page address inside href is already percent-encoded, so it is passed to the shell as
        ' one query value.
        Process.Start("http://www.facebook.com/plugins/follow.php?href=https%3A%2F%2Fwww.facebook.com%2FExampleProductPage&layout=standard&show_faces=true&colorscheme=light&font&width=450")
    End Sub

    Private Sub TellAFriendToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TellAFriendToolStripMenuItem1.Click
        ' No recipient is given, so the mail client opens with the address empty. In the body,
        ' %0D%0A encodes each line break, and the spaces are left unencoded.
        Process.Start("mailto:?Subject=ElreFen is a time saver &Body=Hi,%0D%0AI found this great tool called ElreFen.%0D%0AIt scans through Word documents and finds acronyms and their meaning (definitions).%0D%0AIt also automatically appends an Acronyms Table to the document.%0D%0AThe entire process only takes a few seconds, even for large documents.%0D%0AAcronyms Master does not show ads and does not spy on your activity.%0D%0AYou can download free trial version at http://www.product-site.example.%0D%0AHave fun with it.%0D%0A")

    End Sub

    Private Sub LikeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LikeToolStripMenuItem.Click
        Process.Start("http://www.facebook.com/plugins/like.php?href=http%3A%2F%2Fwww.product-site.example&send=false&layout=standard&width=100&show_faces=false&font&colorscheme=light&action=like&height=35")
    End Sub

    Private Sub FollowUsOnTwitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowUsOnTwitterToolStripMenuItem.Click
        Process.Start("https://twitter.com/ExampleProduct")
    End Sub

    Private Sub FollowUsOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowUsOnToolStripMenuItem.Click
        Process.Start("http://plus.google.com/000000000000000000000")

    End Sub

End Class
