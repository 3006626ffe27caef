Public Class frmWelcome

#Region "Variables"

    ''' <summary>
    ''' Also guards FormClosing, so settings are saved and frmStart is shown only once, whichever of
    ''' Continue or closing comes first.
    ''' </summary>
    Dim continueClicked As Boolean = False ' monitors whether user clicked the "Continue" button
    Dim welcomeTipShown As Boolean = False ' monitors whether welcome tip has been displayed
    ''' <summary>
    ''' Stays between 0 and 9 because each of the nine checkboxes adds 1 when checked and takes 1
    ''' away when unchecked. It starts at 0 because every checkbox starts unchecked.
    ''' </summary>
    Dim categoriesCounter As Short = 0 ' counts out selected categories

#End Region

#Region "frmWelcome Functions"
    
    ' OK button has been clicked
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        continueClicked = True ' confirm "continue" click
        ' save settings
        getSettings(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, BuiltInProjects, FirstUse, Cap)
        updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)
        ' The form is hidden, not closed, so FormClosing does not run here. A later close skips
        ' the save because continueClicked is already True.
        Me.Visible = False
        frmStart.Show()
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb0.CheckedChanged
        ' Row n of BuiltInProjects belongs to checkbox cbn. Column 1 holds "1" when it is checked
        ' and "0" when it is not. The flag and the counter must change together, or the tip count
        ' and the saved selection drift apart.
        If cb0.Checked = True Then BuiltInProjects(0, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(0, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If

    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1.CheckedChanged
        ' Works like cb0, for row 1 and the atmospheric research checkbox.
        If cb1.Checked = True Then BuiltInProjects(1, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(1, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2.CheckedChanged
        If cb2.Checked = True Then BuiltInProjects(2, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(2, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb3.CheckedChanged
        If cb3.Checked = True Then BuiltInProjects(3, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(3, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb4.CheckedChanged
        If cb4.Checked = True Then BuiltInProjects(4, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(4, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb5.CheckedChanged
        If cb5.Checked = True Then BuiltInProjects(5, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(5, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb6.CheckedChanged
        If cb6.Checked = True Then BuiltInProjects(6, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(6, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb7.CheckedChanged
        If cb7.Checked = True Then BuiltInProjects(7, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(7, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

    ' user checks or unchecks one of checkboxes; register user choice
    Private Sub cb8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb8.CheckedChanged
        If cb8.Checked = True Then BuiltInProjects(8, 1) = "1" : categoriesCounter += 1 Else BuiltInProjects(8, 1) = "0" : categoriesCounter -= 1
        ' alert user of relevancy
        If categoriesCounter = 5 And welcomeTipShown = False Then
            welcomeTipShown = True
            MsgBox("In order to increase the search results relevancy," & Chr(13) & "it is recommended to select categories that belong to your areas of interest.", vbInformation, "Tip")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' This covers closing without pressing Continue. The current checkbox choices are still saved,
    ''' and the main window still opens.
    ''' </summary>
    Private Sub frmWelcome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If continueClicked = False Then ' user hasn't clicked "Continue" button
            ' save settings
            getSettings(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, BuiltInProjects, FirstUse, Cap)
            updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)
            ' e.Cancel is never set, so the close always goes ahead after the save and the switch
            ' to frmStart.
            Me.Visible = False
            frmStart.Show()
        End If
    End Sub

    ''' <summary>
    ''' Load runs after InitializeComponent. If a checkbox were set to checked in the designer, its
    ''' CheckedChanged would already have run. These resets would then clear its flag while the
    ''' counter stayed at 1.
    ''' </summary>
    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' reset checkboxes respresenting built-in databases in the
        ' "Selection of built-in databases" dialog box
        BuiltInProjects(0, 1) = "0" ' astronomy acronyms
        ' Each row is set to "0" to match its unchecked checkbox, so saving with nothing ticked
        ' stores every built-in database as off.
        BuiltInProjects(1, 1) = "0" ' atmospheric research acronyms
        BuiltInProjects(2, 1) = "0" ' chemistry acronyms
        BuiltInProjects(3, 1) = "0" ' DoD acronyms
        BuiltInProjects(4, 1) = "0" ' Medical acronyms
        BuiltInProjects(5, 1) = "0" ' NASA acronyms
        BuiltInProjects(6, 1) = "0" ' Telecommunications acronyms
        BuiltInProjects(7, 1) = "0" ' US Government acronyms
        BuiltInProjects(8, 1) = "0" ' US Military acronyms

        showTip = True    ' enable relevancy tips
    End Sub

End Class
