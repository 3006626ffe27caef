Imports ElreFen

''' <summary>
''' Each test loads the settings without the licence check, works frmSettings or a frmStart menu
''' through its controls, and checks Settings.txt line by line, the module variables and the
''' messages collected by Ui.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Opens Settings from frmStart's Tools menu.
    ''' </summary>
    Private Shared Function OpenSettings() As frmSettings
        ' LoadSettings runs only frmstartup's Load, so frmStart can be shown with settings in
        ' place and no licence dialog.
        Ui.LoadSettings()
        Ui.Forms.frmStart.Show()
        Ui.Forms.frmStart.SettingsToolStripMenuItem1.PerformClick()
        Ui.Pump(50)
        Return Ui.Forms.frmSettings
    End Function

    Private Shared Function SavedLine(ByVal line As Integer) As String
        Return Ui.Read("Settings.txt").Split({vbCrLf}, StringSplitOptions.None)(line)
    End Function

    <Fact>
    Public Sub TickingABoxAndPressingOKWritesItToSettings()
        Ui.Run(
            Sub()
                Dim settings = OpenSettings()
                ' The tabSkin page is not in the tab control.
                Assert.Null(settings.TabControl1.TabPages("tabSkin"))
                settings.TabControl1.SelectedTab = settings.TabSearch2
                settings.boxCap.Checked = True
                settings.btnACok.PerformClick()
                Ui.Pump(50)
                Assert.EndsWith("><True><False><False", SavedLine(1))
                Assert.Null(Ui.OpenForm("frmSettings"))
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelWritesNothing()
        Ui.Run(
            Sub()
                Dim settings = OpenSettings()
                settings.boxBlack.Checked = False
                settings.btnDAcancel.PerformClick()
                Ui.Pump(50)
                ' No Settings.txt existed before the dialog opened, and Cancel writes none. BL
                ' keeps the True it was loaded with.
                Assert.False(File.Exists(Path.Combine(Ui.Folder, "Settings.txt")))
                Assert.True(BL)
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub ApplyKeepsANewSearchEngine()
        Ui.Run(
            Sub()
                Dim settings = OpenSettings()
                settings.TabControl1.SelectedTab = settings.tabWeb
                settings.TheFreeDictionary.Checked = True
                Assert.True(settings.btnWSapply.Enabled)
                settings.btnWSapply.PerformClick()
                Assert.Equal("theFreeDictionary", SearchEngine)
                Assert.Contains("><theFreeDictionary><", SavedLine(1))
                Assert.False(settings.btnWSapply.Enabled)
                Assert.NotNull(Ui.OpenForm("frmSettings"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ANewBlackListLocationWithTheMoveMovesTheBlackList()
        Ui.Run(
            Sub()
                Ui.Write("Blacklist.txt", "ABC" & vbCrLf)
                Dim lists As String = Directory.CreateDirectory(Path.Combine(Ui.Folder, "lists")).FullName
                Dim settings = OpenSettings()
                ' The Folders queue fills the folder dialog that btnBLloc opens. The queued Yes
                ' answers the move prompt that OK raises.
                Ui.Folders.Enqueue(lists)
                Ui.Answers.Enqueue(DialogResult.Yes)
                settings.btnBLloc.PerformClick()
                Assert.Equal("Black List location: " & lists, settings.lblBLloc.Text)
                settings.btnDAok.PerformClick()
                Ui.Pump(50)
                Assert.Equal({"Move Blacklist.txt to the new location?"}, Ui.Messages)
                Assert.Equal("ABC" & vbCrLf, File.ReadAllText(Path.Combine(lists, "Blacklist.txt")))
                Assert.False(File.Exists(Path.Combine(Ui.Folder, "Blacklist.txt")))
                Assert.Equal("True><" & lists, SavedLine(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingWithChangesNotAppliedAsksAndYesSavesThem()
        Ui.Run(
            Sub()
                Dim settings = OpenSettings()
                settings.boxTwoMonitors.Checked = True
                Ui.Answers.Enqueue(DialogResult.Yes)
                settings.Close()
                Ui.Pump(50)
                Assert.Equal({"Do you want to save the changes?"}, Ui.Messages)
                Assert.True(TwoMonitors)
                Assert.EndsWith("><True><False", SavedLine(1))
                Assert.False(SettingsOpen)
            End Sub)
    End Sub

    <Fact>
    Public Sub BackupCopiesSettingsListsAndProjectListsAndListsEachOne()
        Ui.Run(
            Sub()
                Dim backup As String = Directory.CreateDirectory(Path.Combine(Ui.Folder, "backup")).FullName
                ' Only the backup fields are given. Both lists and the Space project list are then
                ' placed in the working folder by WriteSettings' defaults.
                Ui.WriteSettings(backup:="False><" & backup)
                Ui.Write("Blacklist.txt", "ABC" & vbCrLf)
                Ui.Write("Whitelist.txt", "NASA,National Aeronautics and Space Administration" & vbCrLf)
                Ui.Write("Space.txt", "ESA,European Space Agency" & vbCrLf)
                Dim settings = OpenSettings()
                settings.TabControl1.SelectedTab = settings.tabBackup
                settings.btnBackup.PerformClick()
                Ui.Pump()
                For Each name In {"Settings.txt", "Blacklist.txt", "Whitelist.txt", "Space.txt"}
                    ' Each copy must match its source byte for byte.
                    Assert.Equal(Ui.Read(name), File.ReadAllText(Path.Combine(backup, name)))
                Next
                Dim results As DataGridView = Ui.Forms.frmBackupResults.dgvBackup
                ' frmBackupResults lists one row per file in the order written. The project list
                ' is named after its project, here Space.
                Assert.Equal({"The Settings file has been backed-up successfully", "The Black List has been backed-up successfully", "The White List has been backed-up successfully", "The Space Project List has been backed-up successfully"},
                             Enumerable.Range(0, results.RowCount).Select(Function(r) CStr(results.Item("Result", r).Value)))
            End Sub)
    End Sub

    <Fact>
    Public Sub ACancelledBackupRecordsNoBackupDate()
        Ui.Run(
            Sub()
                Ui.LoadSettings()
                Ui.Forms.frmStart.Show()
                ' The message box is answered with Cancel, so no folder is chosen.
                Ui.Answers.Enqueue(DialogResult.Cancel)
                Ui.Forms.frmStart.BackupDatabaseToolStripMenuItem.PerformClick()
                Ui.Pump()
                Assert.Equal({"Please select the backup folder location"}, Ui.Messages)
                Assert.StartsWith("False><NotDefined><><><", SavedLine(1))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheResultsWithAutomaticBackupOnBacksUpBeforeTheProgramEnds()
        Ui.Run(
            Sub()
                Dim backup As String = Directory.CreateDirectory(Path.Combine(Ui.Folder, "backup")).FullName
                ' Automatic backup is on and points at the backup folder. The empty string keeps
                ' the project lines out of the file.
                Ui.WriteSettings("", "True><" & backup)
                AnalysisTests.Analyze(AnalysisTests.Text)
                ' Closing the results backs up at once and shows frmBackupResults.
                Ui.Forms.frmResults.Close()
                Ui.Pump()
                Assert.True(File.Exists(Path.Combine(backup, "Settings.txt")))
                Assert.NotNull(Ui.OpenForm("frmBackupResults"))
                ' The program, whose main form is the hidden startup form, ends only with the results.
                Assert.NotNull(Application.OpenForms("frmstartup"))
                ' Only its button lets the program end, which closes the hidden startup form.
                Ui.Forms.frmBackupResults.Button1.PerformClick()
                Ui.Pump(50)
                Assert.Null(Application.OpenForms("frmstartup"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WelcomeContinueSavesTheChosenBuiltInListsAndOpensStart()
        Ui.Run(
            Sub()
                Ui.LoadSettings()
                ' With no Settings.txt, loading leaves FirstUse True, which is the case the
                ' welcome form handles.
                Assert.True(FirstUse)
                Dim welcome = Ui.Forms.frmWelcome
                welcome.Show()
                welcome.cb0.Checked = True
                welcome.cb5.Checked = True
                welcome.btnOK.PerformClick()
                Ui.Pump(50)
                Dim lines As String() = Ui.Read("Settings.txt").Split({vbCrLf}, StringSplitOptions.None)
                Assert.Equal({"Astronomy><1><Built-in Project List", "Atmospheric Research><0><Built-in Project List"}, lines.Skip(5).Take(2))
                Assert.Equal("NASA><1><Built-in Project List", lines(10))
                Assert.NotNull(Ui.OpenForm("frmStart"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckForNewVersionWithNoServerSaysErrorInConnection()
        Ui.Run(
            Sub()
                Ui.LoadSettings()
                Ui.Forms.frmStart.Show()
                ' With no server reachable, frmNewVer opens with a connection error instead of a
                ' version comparison.
                Ui.Forms.frmStart.CheckForNewVersionToolStripMenuItem.PerformClick()
                Ui.Pump()
                Assert.NotNull(Ui.OpenForm("frmNewVer"))
                Assert.StartsWith("Error in Connection", Ui.Forms.frmNewVer.lblError.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' The product site's stand-in serves the running version raised by the given steps, and
    ''' http_proxy points the program's request for the site at it.
    ''' </summary>
    <Theory>
    <InlineData(0, 1, "minorupgrade.aspx")>
    <InlineData(1, 0, "majorupgrade.aspx")>
    <InlineData(0, 0, Nothing)>
    Public Sub CheckForNewVersionComparesTheSiteVersionWithTheRunningOne(ByVal newerMajor As Integer, ByVal newerMinor As Integer, ByVal page As String)
        Ui.Run(
            Sub()
                Ui.LoadSettings()
                Dim running As String() = version.Split("."c)
                ' version.txt holds the running major and minor raised by the given steps. For a
                ' running 4.50, steps 0 and 1 write 4.51, a minor upgrade; 0 and 0 write the same
                ' version.
                Ui.Write("version.txt", (CInt(running(0)) + newerMajor) & "." & (CInt(running(1)) + newerMinor))
                ' Binding port 0 makes the system pick a free port. It is released at once so
                ' ProductSite.exe can listen on it.
                Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                probe.Start()
                Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
                probe.Stop()
                Dim site As Process = Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ProductSite.exe") & """ " & port & " """ & Ui.Folder & """")
                Dim proxy As String = Environment.GetEnvironmentVariable("http_proxy")
                ' The proxy setting alone is not enough: DefaultWebProxy is rebuilt from it so the
                ' program's request is sent to the local site.
                Environment.SetEnvironmentVariable("http_proxy", "http://localhost:" & port)
                Net.WebRequest.DefaultWebProxy = Net.WebRequest.GetSystemWebProxy()
                Try
                    Dim until As Date = Date.Now.AddSeconds(10)
                    ' Waits up to 10 seconds for the site to accept connections, pumping so the UI
                    ' thread stays live.
                    Do Until Date.Now > until OrElse Listening(port)
                        Ui.Pump(50)
                    Loop
                    Ui.Forms.frmStart.Show()
                    Ui.Forms.frmStart.CheckForNewVersionToolStripMenuItem.PerformClick()
                    Ui.Pump()
                    ' Equal versions give the up-to-date message and no frmNewVer.
                    If page Is Nothing Then
                        Assert.Equal({"You have an up-to-date version"}, Ui.Messages)
                        Assert.Null(Ui.OpenForm("frmNewVer"))
                    Else
                        Assert.StartsWith("You have an old version", Ui.Forms.frmNewVer.lblError.Text)
                        Ui.ExpectPage("http://www.vendor-site.example/" & page)
                        Ui.Forms.frmNewVer.btnGoTo.PerformClick()
                        Assert.EndsWith("http://www.vendor-site.example/" & page, Ui.PageOpened())
                    End If
                Finally
                    ' Runs even when an assert fails, so the site process is killed and the
                    ' previous proxy is restored for the tests that follow.
                    site.Kill()
                    Environment.SetEnvironmentVariable("http_proxy", proxy)
                    Net.WebRequest.DefaultWebProxy = Net.WebRequest.GetSystemWebProxy()
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The connection succeeds only when something accepts on the port. A refused connection raises
    ''' SocketException, read as not yet listening.
    ''' </summary>
    Private Shared Function Listening(ByVal port As Integer) As Boolean
        Try
            Using client As New Net.Sockets.TcpClient("localhost", port)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub LiteUsersAreOfferedThePROEditionsOrderPage()
        Ui.Run(
            Sub()
                Ui.LoadSettings()
                ' With Lite set, the backup item opens frmBuyPRO instead of backing up. Its order
                ' button opens the order page and closes the form.
                Lite = True
                Ui.Forms.frmStart.Show()
                Ui.Forms.frmStart.BackupDatabaseToolStripMenuItem.PerformClick()
                Ui.Pump(50)
                Assert.NotNull(Ui.OpenForm("frmBuyPRO"))
                Ui.ExpectPage("http://www.product-site.example/order.html")
                Ui.Forms.frmBuyPRO.btnOrder.PerformClick()
                Assert.EndsWith("http://www.product-site.example/order.html", Ui.PageOpened())
                Assert.Null(Ui.OpenForm("frmBuyPRO"))
            End Sub)
    End Sub
End Class
