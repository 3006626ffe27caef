Imports System.IO


Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loading the Settings Dialog Screen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' errorNum is advanced at each stage (204, 205, 206), so treatError reports the last stage
        ' reached before a failure.
        errorNum = 204
        userMessage = ""
        errorSeverity = 2

        Try
            changesMade = False
            SettingsOpen = True

            ' Reset Backup 
            Bdate = Nothing
            Btime = Nothing

            ' Loading is cleared only at the end of a successful load. If an exception reaches the
            ' Catch, it stays True.
            Loading = True
            Busy = "Free"

            ' Clean the buffer
            For x As Int16 = 0 To (NumOfProj - 1)
                Application.DoEvents()
                ' Only row 0 of newProjects is reset. When NumOfProj is 0, the loop does not run.
                newProjects(0, x) = "0"
            Next x

            MenuStrip1.Visible = False
            MenuStrip2.Visible = False
            MenuStrip3.Visible = False

            ContextMenuStrip1.Enabled = False
            ContextMenuStrip2.Enabled = False
            ContextMenuStrip3.Enabled = False

            tableWhite.Columns("DefNumW").Visible = False
            tableWhite.Columns("DefCountW").Visible = False
            tableProject.Columns("DefNumP").Visible = False
            tableProject.Columns("DefCountP").Visible = False

            errorNum = 205
            getSettings(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, BuiltInProjects, FirstUse, Cap)
            ' AutoBackup = When checked, automatic backup is enabled
            ' BackupLoc = The file/folder location where the auotbackup file/folder is save 
            ' Bdate = Date of the last backup
            ' Btime = Time of the last backup
            ' UseNumber = Numbers are included into buffers. If True then accronyms that are just numbers are searched for in the document
            ' UseSecialChars = Special charecters are included into buffers. If True then accronyms that have any special charecters are searched for in the document
            ' UseArticles = "Small Words" like "a", "the", "with", "of", "at", "etc.", are included into buffers. If True then small words are searched for in the document
            ' UseLower = Only capital letters are included into buffers. If True then all the small letters like in email or website are searched for in the document
            ' BL = When checked, Black List is enabled and words in the document hat match the Black List will be skipped during the search 
            ' BLloc = The location of the Black List
            ' WL = When checked, White List is enabled and Acronyms in the document hat match the White List will be shown with the warning "White Listed"
            ' WLloc = The location of the White List
            ' DS = When checked, Document Scan is enabled and the acronym found in the document will be added to the database 
            ' Projects = List of defined Projects
            ' Skin = Type of the sking of the application
            ' SearchEngine = The selected search engine
            ' BuiltInProjects = List of files in built-in projects
            ' FirstUse = Variable indicates what the veriosn number was the last time it was run on this computer
            ' Cap = Search for capital letters

            errorNum = 206
            ' The Lite build overrides the loaded settings in memory. Both lists point at the
            ' current directory, and backup is turned off.
            If Lite = True Then
                WL = False
                BL = False
                AutoBackup = False
                BackupLoc = "NotDefined"
                BLloc = My.Computer.FileSystem.CurrentDirectory
                WLloc = My.Computer.FileSystem.CurrentDirectory
                lblDate.Text = "Last Backup:  -"
            End If

            ' Display the location of the black list
            strTemp3 = Microsoft.VisualBasic.Right(BLloc, 29)
            ' This is the 29-character tail of the default install path. A trailing backslash or
            ' different letter case fails the match, and the full path is shown instead.
            If strTemp3 = "Program Files\ElreFen" Then
                lblBLloc.Text = "Black List location: Application default folder"
            ElseIf BLloc.Length > 140 Then
                ' Long paths wrap into a 60-character line, then 80, then the rest. For a path of
                ' 200 characters: ATemp1 = 140, the second line is 80 characters and the third is
                ' 60. Anything beyond 140 characters stays on the third line unwrapped.
                AstrTemp = Microsoft.VisualBasic.Left(BLloc, 60)
                ATemp1 = BLloc.Length - 60
                AstrTemp1 = Microsoft.VisualBasic.Right(BLloc, ATemp1)
                AstrTemp2 = Microsoft.VisualBasic.Left(AstrTemp1, 80)
                AstrTemp1 = Microsoft.VisualBasic.Right(AstrTemp1, ATemp1 - 80)
                lblBLloc.Text = "Black List location: " + AstrTemp + Chr(13) + AstrTemp2 + Chr(13) + AstrTemp1
            ElseIf BLloc.Length > 60 Then
                ' Paths of 61 to 140 characters split into the first 60 characters and the
                ' remainder, which is at most 80.
                AstrTemp = Microsoft.VisualBasic.Left(BLloc, 60)
                ATemp1 = BLloc.Length - 60
                AstrTemp1 = Microsoft.VisualBasic.Right(BLloc, ATemp1)
                lblBLloc.Text = "Black List location: " + AstrTemp + Chr(13) + AstrTemp1
            Else
                lblBLloc.Text = "Black List location: " + BLloc
            End If

            ' Display the location of the white list
            strTemp3 = Microsoft.VisualBasic.Right(WLloc, 29)
            If strTemp3 = "Program Files\ElreFen" Then
                lblWLloc.Text = "White List location: Application default folder"
            ElseIf WLloc.Length > 140 Then
                AstrTemp = Microsoft.VisualBasic.Left(WLloc, 60)
                ATemp1 = WLloc.Length - 60
                AstrTemp1 = Microsoft.VisualBasic.Right(WLloc, ATemp1)
                AstrTemp2 = Microsoft.VisualBasic.Left(AstrTemp1, 80)
                AstrTemp1 = Microsoft.VisualBasic.Right(AstrTemp1, ATemp1 - 80)
                lblWLloc.Text = "White List location: " + AstrTemp + Chr(13) + AstrTemp2 + Chr(13) + AstrTemp1
            ElseIf WLloc.Length > 60 Then
                AstrTemp = Microsoft.VisualBasic.Left(WLloc, 60)
                ATemp1 = WLloc.Length - 60
                AstrTemp1 = Microsoft.VisualBasic.Right(WLloc, ATemp1)
                lblWLloc.Text = "White List location: " + AstrTemp + Chr(13) + AstrTemp1
            Else
                lblWLloc.Text = "White List location: " + WLloc
            End If

            ' Set up the menu options
            If BL = True Then
                boxBlack.CheckState = CheckState.Checked
            End If

            If WL = True Then
                boxWhite.CheckState = CheckState.Checked
            End If

            If DS = True Then
                boxDoc.CheckState = CheckState.Checked
            End If

            If UseNumber = True Then
                boxNumbers.CheckState = CheckState.Checked
            End If

            If UseSecialChars = True Then
                boxChars.CheckState = CheckState.Checked
            End If

            If UseArticles = True Then
                boxConWords.CheckState = CheckState.Checked
            End If

            If UsePlural = True Then
                boxPlural.CheckState = CheckState.Checked
            End If

            If AutoBackup = True Then
                boxAutoBack.CheckState = CheckState.Checked
            End If

            If UseLower = True Then
                boxLowerCase.CheckState = CheckState.Checked
            End If

            If Cap = True Then
                boxCap.CheckState = CheckState.Checked
            End If

            If TwoMonitors = True Then
                boxTwoMonitors.CheckState = CheckState.Checked
            End If

            If Lite = False Then
                For x As Int16 = 0 To (NumOfProj - 1)
                    Application.DoEvents()
                    ' In VB, a string compared with Nothing is equal when it is empty, so empty
                    ' project names are skipped as well as unset ones.
                    If Projects(0, x) <> Nothing Then

                        ' Check if this project is a built-in project
                        newBuiltIn = False

                        For i As Int16 = 0 To (BuiltInProjects.GetUpperBound(0))
                            Application.DoEvents()
                            ' The name must match exactly with column 0 of BuiltInProjects.
                            ' Built-in projects go only to the checklist, never to cmbProj.
                            If Projects(0, x) = BuiltInProjects(i, 0) Then
                                clbProjSearch.Items.Add(Projects(0, x) + " (Built-in list)")
                                newBuiltIn = True
                                Exit For
                            End If
                        Next i

                        ' If it is not built-in, add it to the list of projects in the setting 
                        ' screen and combo list of projects in the reprts screen
                        If newBuiltIn = False Then
                            clbProjSearch.Items.Add(Projects(0, x))
                            cmbProj.Items.Add(Projects(0, x))
                        End If

                        If strToInt(Projects(1, x)) = 1 Then
                            ' x is both the Projects slot and the position in clbProjSearch. This
                            ' relies on the filled slots being contiguous from 0, with no empty
                            ' slot before a filled one.
                            clbProjSearch.SetItemChecked(x, True)
                        End If
                    End If
                Next x
            End If


            ' The backup path wraps in 80-character chunks. For example, 200 characters become
            ' lines of 80, 80 and 40.
            If BackupLoc.Length > 160 Then
                AstrTemp = Microsoft.VisualBasic.Left(BackupLoc, 80)
                ATemp1 = BackupLoc.Length - 80
                AstrTemp1 = Microsoft.VisualBasic.Right(BackupLoc, ATemp1)
                AstrTemp2 = Microsoft.VisualBasic.Left(AstrTemp1, 80)
                AstrTemp1 = Microsoft.VisualBasic.Right(AstrTemp1, ATemp1 - 80)

                lblBackup.Text = AstrTemp + Chr(13) + AstrTemp2 + Chr(13) + AstrTemp1
            ElseIf BackupLoc.Length > 80 Then
                AstrTemp = Microsoft.VisualBasic.Left(BackupLoc, 80)
                ATemp1 = BackupLoc.Length - 80
                AstrTemp1 = Microsoft.VisualBasic.Right(BackupLoc, ATemp1)
                lblBackup.Text = AstrTemp + Chr(13) + AstrTemp1
            Else
                lblBackup.Text = BackupLoc
            End If

            ' Btime was set to Nothing before getSettings. If no time is loaded, or it is empty,
            ' the placeholder text is shown.
            If Btime <> Nothing Then
                lblDate.Text = "Last backup: " + Btime + ",  " + Bdate
            Else
                lblDate.Text = "Last Backup:  -"
            End If

            cmbSkin.Text = Skin
            Text = AppTitle + " - Settings"
            If NoSkin = True Then
                ' Disposing the page also removes it from TabControl1, so a later lookup of
                ' "TabSkin" finds nothing.
                TabControl1.TabPages("TabSkin").Dispose()
            End If

            ' The match is exact and case-sensitive. An unknown or empty engine name falls back to
            ' abbreviations.
            Select Case SearchEngine
                Case "abbreviations"
                    abbreviations.Checked = True
                Case "acronymFinder"
                    AcronymFinder.Checked = True
                    abbreviations.Checked = False
                Case "theFreeDictionary"
                    TheFreeDictionary.Checked = True
                Case "GoogleCustomSearch"
                    Google.Checked = True
                Case Else
                    abbreviations.Checked = True
            End Select

            tableBlack.Columns("Acronym").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            tableWhite.Columns("AcronymW").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tableWhite.Columns("DefinitionW").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tableProject.Columns("AcronymP").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tableProject.Columns("DefinitionP").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' The apply buttons stay disabled until the user changes something on their tab.
            btnDAapply.Enabled = False
            btnACapply.Enabled = False
            btnWSapply.Enabled = False
            btnDBapply.Enabled = False

            ' This is cleared again after the controls have been filled from code, so the form
            ' opens with no pending changes.
            changesMade = False
            Loading = False
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub


    ''' <summary>
    ''' On button Blacklist Edit
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlack.Click
        ' errorNum moves through 207, 798, 799 and 800, so treatError reports which phase failed.
        errorNum = 207
        userMessage = ""
        errorSeverity = 2

        Try
            Dim x, iLoop, ApplyCount As Integer

            ApplyCount = 0

            If Lite = True Then
                frmBuyPRO.Show()
                Exit Sub
            End If

            ' While aut is True, tableBlack_CellEndEdit skips its duplicate check, so filling the
            ' grid from code raises no messages. It is reset only at the end of the Try, so an
            ' exception here leaves it True.
            aut = True
            Busy = "Updating Black Table"

            tableBlack.Visible = False
            frmSettingsUpdate = True
            ' The settings form stays hidden behind the progress window until loading finishes.
            ' Every exit path, including the empty-list paths, makes it visible again.
            Visible = False

            ' Open the Loading progress bar
            frmSaving.Label1.Text = "Loading"
            frmSaving.Show()

            errorNum = 798
            ' The button caption doubles as the mode flag. "Display Black List" loads the file
            ' into the grid, and the caption is then changed to "Update the Black List", so every
            ' later click writes the grid back to the file instead.
            If btnBlack.Text = "Display Black List" Then
                MenuStrip1.Visible = True
                ContextMenuStrip1.Enabled = True
                If File.Exists(BLloc + "\Blacklist.txt") Then

                    Try
                        Using BlackSR As StreamReader = File.OpenText(BLloc + "\Blacklist.txt")
                        x = 0
                        While BlackSR.Peek() <> -1
                            tableBlack.Rows.Add()
                            tableBlack("Acronym", x).Value = BlackSR.ReadLine
                            tableBlack("Acronym", x).ToolTipText = "Click to edit"
                            tableBlack("AddRem", x).Value = Apply
                            x = x + 1
                            ' The check runs after the increment, so at most 32001 lines are
                            ' loaded. Because an update rewrites the whole file from the grid, any
                            ' lines past that limit are dropped from Blacklist.txt on the next
                            ' save.
                            If x > 32000 Then
                                Exit While
                            End If
                        End While
                        ' When the file exists but has no lines, the form is shown again and the
                        ' progress window is closed before the message appears.
                        If x = 0 Then
                            frmSettingsUpdate = False
                            Visible = True
                            frmSaving.Close()
                            MsgBox("Black List is empty", MsgBoxStyle.OkOnly, AppTitle)
                        End If
                        End Using

                    Catch ex As Exception
                        MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
                        ' A list read only in part is not shown, and the mode stays display, so no
                        ' update can write the part over the file.
                        tableBlack.Rows.Clear() : x = -1
                    End Try

                    errorNum = 799
                    ' The sort comes before the striping, so the stripes follow the displayed
                    ' order. Lavender goes on even rows and white on odd rows, across the first
                    ' two cells.
                    tableBlack.Sort(tableBlack.Columns("Acronym"), System.ComponentModel.ListSortDirection.Ascending)

                    If x > 0 Then
                        For iLoop = 0 To (x - 1)
                            EvOdd = iLoop Mod 2
                            If EvOdd = 0 Then
                                col = Color.Lavender
                            Else
                                col = Color.White
                            End If
                            tableBlack.Rows(iLoop).Cells(0).Style.BackColor = col
                            tableBlack.Rows(iLoop).Cells(1).Style.BackColor = col
                        Next iLoop

                    End If
                Else
                    frmSettingsUpdate = False
                    Visible = True
                    frmSaving.Close()
                    MsgBox("Black List is empty", MsgBoxStyle.OkOnly, AppTitle)
                End If

                If x >= 0 Then btnBlack.Text = "Update the Black List"
                frmSettingsUpdate = False
                Visible = True
                frmSaving.Close()
            Else

                errorNum = 800
                ' Add or remove terms from the Black List (a check box is selected)  
                ' Determine how many lines is in the table
                x = tableBlack.RowCount

                TempString = Nothing
                For iLoop = 0 To (x - 1)
                    Application.DoEvents()
                    ' Value Is Apply compares object references, so only cells holding that same
                    ' Apply instance count as kept. Rows switched to Cancel are left out of the
                    ' file, which is how removal works. Rows with a Nothing or empty acronym are
                    ' skipped as well.
                    If tableBlack("AddRem", iLoop).Value Is Apply And tableBlack("Acronym", iLoop).Value <> Nothing Then
                        ApplyCount = ApplyCount + 1

                        If ApplyCount = 1 Then
                            ' Each kept acronym ends with CR LF. If no row is kept, TempString
                            ' stays Nothing and the file is written with no content.
                            TempString = tableBlack("Acronym", iLoop).Value & Chr(13) & Chr(10)
                        Else
                            TempString = TempString & tableBlack("Acronym", iLoop).Value & Chr(13) & Chr(10)
                        End If
                    End If
                Next iLoop

                ApplyCount = 0

                Busy = "Updating Black Table"

                ' addd the acronyms to the file
                If File.Exists(BLloc + "\Blacklist.txt") Then

                    Try

                        ' Write the string to a file.
                        File.Delete(BLloc + "\Blacklist.txt")
                        Dim objWriter As StreamWriter
                        objWriter = File.CreateText(BLloc + "\Blacklist.txt")
                        objWriter.Write(TempString)
                        objWriter.Close()
                    Catch ex As Exception
                        messageToDisplay = ex.Message.ToString + Chr(13) + Chr(10) + "Unable to update the Black List." + Chr(13) + Chr(10) + "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." + Chr(13) + Chr(10) + "Please contact your system administrator to request access."
                        MsgBox(messageToDisplay, MsgBoxStyle.Exclamation, AppTitle)
                    End Try

                Else

                    Try

                        ' Write the string to a file.
                        Dim objWriter As StreamWriter
                        objWriter = File.CreateText(BLloc + "\Blacklist.txt")
                        objWriter.Write(TempString)
                        objWriter.Close()
                    Catch ex As Exception
                        messageToDisplay = ex.Message.ToString + Chr(13) + Chr(10) + "Unable to update the Black List." + Chr(13) + Chr(10) + "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." + Chr(13) + Chr(10) + "Please contact your system administrator to request access."
                        MsgBox(messageToDisplay, MsgBoxStyle.Exclamation, AppTitle)
                    End Try

                End If

                Busy = "Free"
                TempString = Nothing

                ' Blank the table
                tableBlack.Rows.Clear()
                If File.Exists(BLloc + "\Blacklist.txt") Then

                    Try
                        Using BlackSR As StreamReader = File.OpenText(BLloc + "\Blacklist.txt")
                        x = 0
                        While BlackSR.Peek() <> -1
                            tableBlack.Rows.Add()
                            tableBlack("Acronym", x).Value = BlackSR.ReadLine
                            tableBlack("Acronym", x).ToolTipText = "Click to edit"
                            tableBlack("AddRem", x).Value = Apply
                            x = x + 1
                            If x > 32000 Then Exit While
                        End While

                        If x = 0 Then
                            MsgBox("Black List is empty", MsgBoxStyle.OkOnly, AppTitle)
                        End If

                        End Using

                    Catch ex As Exception
                        MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
                        ' A list read back only in part is not shown, and the mode returns to
                        ' display, so no update can write the part over the file.
                        tableBlack.Rows.Clear() : x = 0 : btnBlack.Text = "Display Black List"
                    End Try

                    tableBlack.Sort(tableBlack.Columns("Acronym"), System.ComponentModel.ListSortDirection.Ascending)

                    If x > 0 Then
                        For iLoop = 0 To (x - 1)
                            EvOdd = iLoop Mod 2
                            If EvOdd = 0 Then
                                col = Color.Lavender
                            Else
                                col = Color.White
                            End If
                            tableBlack.Rows(iLoop).Cells(0).Style.BackColor = col
                            tableBlack.Rows(iLoop).Cells(1).Style.BackColor = col
                        Next iLoop

                    End If
                Else
                    frmSettingsUpdate = False

                    Visible = True


                    frmSaving.Close()
                    MsgBox("Black List is empty", MsgBoxStyle.OkOnly, AppTitle)
                End If
            End If

            tableBlack.Visible = True
            frmSettingsUpdate = False
            Visible = True
            frmSaving.Close()
            Busy = "Free"
            aut = False
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub


    ''' <summary>
    ''' Check for duplicate acronyms in the Black List
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub tableBlack_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableBlack.CellEndEdit
        errorNum = 209
        userMessage = ""
        errorSeverity = 2

        Try
            Dim x As Integer

            If Aut = False Then
                If tableBlack.Columns(e.ColumnIndex).Name = "Acronym" Then
                    For x = 0 To (tableBlack.RowCount - 1)
                        ' Every row is compared, including the edited one. The x <> e.RowIndex
                        ' test excludes the row itself, and empty values are never flagged. After
                        ' a duplicate is cleared to "", later matches fail, so at most one message
                        ' is shown. A cleared row is skipped when saving.
                        If tableBlack("Acronym", x).Value = tableBlack("Acronym", e.RowIndex).Value Then
                            If x <> e.RowIndex And tableBlack("Acronym", e.RowIndex).Value <> "" Then
                                MsgBox("Acronym '" & tableBlack("Acronym", e.RowIndex).Value & "' is already in use in the Black List")
                                tableBlack("Acronym", e.RowIndex).Value = ""
                            End If
                        End If
                    Next x
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub tableBlack_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles tableBlack.CellMouseMove
        errorNum = 210
        userMessage = ""
        errorSeverity = 2

        Try
            ' A RowIndex of -1 is the column header row, which has no AddRem cell.
            If e.RowIndex >= 0 Then
                If tableBlack.Columns(e.ColumnIndex).Name = "AddRem" Then
                    ' The tooltip describes what a click will do next: a row currently marked
                    ' Apply would be removed, and a row marked Cancel would be added back.
                    If tableBlack("AddRem", e.RowIndex).Value Is Apply Then
                        tableBlack("AddRem", e.RowIndex).ToolTipText = "Click to remove"
                    ElseIf tableBlack("AddRem", e.RowIndex).Value Is Cancel Then
                        tableBlack("AddRem", e.RowIndex).ToolTipText = "Click to add"
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the row between Apply and Cancel and greys or restores its acronym; the update keeps
    ''' only Apply rows, so this is how an acronym leaves the Black List.
    ''' </summary>
    Private Sub tableBlack_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableBlack.CellClick
        errorNum = 265
        userMessage = ""
        errorSeverity = 2

        Try
            If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
                If tableBlack.Columns(e.ColumnIndex).Name = "AddRem" Then
                    If tableBlack("AddRem", e.RowIndex).Value Is Apply Then
                        tableBlack("AddRem", e.RowIndex).Value = Cancel
                        tableBlack("Acronym", e.RowIndex).Style.ForeColor = Color.Gray
                    ElseIf tableBlack("AddRem", e.RowIndex).Value Is Cancel Then
                        tableBlack("AddRem", e.RowIndex).Value = Apply
                        tableBlack("Acronym", e.RowIndex).Style.ForeColor = Color.Black
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

End Class
