''' <summary>
''' Manages the project lists held in the shared Projects array, where each slot keeps a name in row
''' 0, a search tick flag in row 1 and a folder in row 2; dgvProj shows one row for each non-empty
''' slot. Load fills the grid. Add checks the name, asks for a folder, inserts the list at slot 0
''' and then rebuilds the grid and frmSettings' clbProjSearch and cmbProj. Remove clears the slots,
''' drops the names, deletes each list's .txt file and hides its row, while Change Location moves
''' the files to a new folder. Ticks in the state column enable Remove and Change Location, and each
''' change sets PLchanged so that closing rewrites the settings file.
''' </summary>
Public Class frmAddRemProj

    ''' <summary>
    ''' True once a click has wiped the placeholder text, so that later clicks in the box keep what
    ''' the user has typed.
    ''' </summary>
    Dim ClickFlag As Boolean = False
    Dim strTemp, strTemp1, strTemp2 As String 'strTemp* - temporary string variables
    Dim Leng, Temp1, Temp2 As Int16 ' temporary char variables
    Dim i As Integer ' int temporary variable
    Dim i1 As Int16 ' int temporary variable
    ''' <summary>
    ''' Remove and Change Location also set it; the Closing handler reads it to decide whether to
    ''' rewrite the settings file.
    ''' </summary>
    Dim PLchanged As Boolean 'set to true in case new Project List is added
    ''' <summary>
    ''' Set by TextChanged when real text is typed and cleared once Add gets a folder; Closing uses
    ''' it to warn about a name that was typed but never added.
    ''' </summary>
    Dim txtAddProj_changed As Boolean = False

    Private Sub btnAddProj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProj.Click
        ' errorNum is raised at later stages of this method so that treatError reports the step
        ' that failed.
        errorNum = 361 : userMessage = "" : errorSeverity = 2
        Try
            ' The placeholder text is never taken as a list name.
            If txtAddProj.Text = "Enter the name of a new Project List" Then Exit Sub

            strTemp = txtAddProj.Text
            Leng = Len(strTemp)
            ' Names longer than 20 characters are rejected; an empty name leaves quietly on the
            ' next check.
            If Leng > 20 Then
                MsgBox("The Project List Name should not exceed 20 characters", MsgBoxStyle.OkOnly, AppTitle)
                Exit Sub
            End If
            If Leng = 0 Then Exit Sub
            Me.txtAddProj.Text = Nothing

            Temp1 = frmSettings.clbProjSearch.Items.Count
            ' The cap counts every entry in clbProjSearch, built-in lists included, against
            ' NumOfProj.
            If Temp1 = NumOfProj Then
                MsgBox("The maximum allowed number of Projects is " & NumOfProj, MsgBoxStyle.OkOnly, AppTitle)
                Exit Sub
            End If

            For Temp1 = 0 To BuiltInProjects.GetUpperBound(0)
                ' A built-in name is refused even when no slot holds it.
                If strTemp = BuiltInProjects(Temp1, 0) Then
                    MsgBox("'" & strTemp & "' is reseved for built-in Project List, please use other name", MsgBoxStyle.OkOnly, AppTitle)
                    Exit Sub
                End If
            Next

            For Temp1 = 0 To NumOfProj - 1
                ' Duplicate check runs over every slot; empty slots hold Nothing and never match a
                ' typed name.
                If Projects(0, Temp1) = strTemp Then
                    MsgBox(strTemp & " Project List already exists", MsgBoxStyle.OkOnly, AppTitle)
                    Exit Sub
                End If
            Next

            errorNum = 362
            Dim FolderBrowser As New FolderBrowserDialog
            ' Descriptive text displayed above tree view control in dialog box
            FolderBrowser.Description = "Select a location for the " & Chr(34) & strTemp & Chr(34) & " Project List." & Chr(13) & "If you are working in a network with multiple users, you can share the Project List with other users."
            ' Cancelling the folder dialog leaves without changing Projects or the grid.
            If FolderBrowser.ShowDialog = DialogResult.OK Then
                strTemp2 = FolderBrowser.SelectedPath
                frmSettings.markChanged()
                PLchanged = True
                txtAddProj_changed = False
            Else
                Exit Sub
            End If
            ' Stops at the first empty slot, so Temp1 ends as that slot's index, or as NumOfProj
            ' if none is empty.
            For Temp1 = 0 To NumOfProj - 1
                Application.DoEvents()
                If Projects(0, Temp1) = Nothing Then Exit For
            Next

            ' Shifts slots 0..Temp1-1 down by one, working from the end back so nothing is
            ' overwritten. Example: names A,B,C,Nothing gives Temp1=3; slot 3←2, 2←1, 1←0, then
            ' the new name goes into slot 0.
            For Temp2 = 1 To Temp1

                Application.DoEvents()
                Projects(0, Temp1 + 1 - Temp2) = Projects(0, Temp1 - Temp2)
                Projects(1, Temp1 + 1 - Temp2) = Projects(1, Temp1 - Temp2)
                Projects(2, Temp1 + 1 - Temp2) = Projects(2, Temp1 - Temp2)
            Next

            Projects(0, 0) = strTemp
            ' Flag "1" makes the new list appear ticked in clbProjSearch when that list is rebuilt
            ' below.
            Projects(1, 0) = "1"
            Projects(2, 0) = strTemp2
            errorNum = 363

            Dim k1 As Int16
            i1 = Me.dgvProj.Rows.Count
            ' Adds one row for the new list. The loop below then rewrites every row, because the
            ' insert at slot 0 has moved each existing list down one row; a rewritten row keeps no
            ' tick or hiding from the list it showed before.
            Me.dgvProj.Rows.Add()
            ' Starting at -1 makes the first increment point at row 0, so grid rows are packed
            ' even where Projects has gaps.
            k1 = -1
            For Temp1 = 0 To NumOfProj - 1
                Application.DoEvents()
                If Projects(0, Temp1) <> Nothing Then
                    k1 += 1
                    dgvProj.Item("projName", k1).Value = Projects(0, Temp1)
                    dgvProj.Item("projLoc", k1).Value = Projects(2, Temp1)
                    dgvProj.Item("state", k1).Value = False : dgvProj.Rows(k1).Visible = True
                    Me.dgvProj.Columns("projName").ReadOnly = True
                    Me.dgvProj.Columns("projLoc").ReadOnly = True
                    Me.dgvProj.Columns("spacer").ReadOnly = True
                    ' Each non-matching built-in name sets black and the matching one sets gray
                    ' and exits, so the row ends gray only on a match. If BuiltInProjects has no
                    ' rows, the styles are left as they were.
                    For Temp2 = 0 To BuiltInProjects.GetUpperBound(0)
                        Application.DoEvents()
                        If Projects(0, Temp1) = BuiltInProjects(Temp2, 0) Then 'Checks to see if the project name checked is bult-in 
                            dgvProj.Item("projName", k1).Style.ForeColor = Color.Gray  'sets the text to light gray
                            dgvProj.Item("projName", k1).Style.SelectionForeColor = Color.Gray
                            dgvProj.Item("projLoc", k1).Style.ForeColor = Color.Gray  'sets the text to light gray
                            dgvProj.Item("projLoc", k1).Style.SelectionForeColor = Color.Gray
                            dgvProj.Item("state", k1).ReadOnly = True  'sets the check box to ReadOnly
                            Exit For
                        Else                                            'sets the text to black
                            dgvProj.Item("projName", k1).Style.ForeColor = Color.Black
                            dgvProj.Item("projName", k1).Style.SelectionForeColor = Color.Black
                            dgvProj.Item("projLoc", k1).Style.ForeColor = Color.Black
                            dgvProj.Item("projLoc", k1).Style.SelectionForeColor = Color.Black
                            dgvProj.Item("state", k1).ReadOnly = False
                        End If
                    Next
                End If
            Next
            ' Rows beyond the lists, left over from removed ones, go.
            Do While dgvProj.Rows.Count > k1 + 1
                dgvProj.Rows.RemoveAt(k1 + 1)
            Loop

            errorNum = 363
            ' Both lists are emptied and refilled from Projects, so their order follows the slots,
            ' with the new list first.
            frmSettings.clbProjSearch.Items.Clear()
            frmSettings.cmbProj.Items.Clear()

            For Temp1 = 0 To NumOfProj - 1
                Application.DoEvents()
                If Projects(0, Temp1) <> Nothing Then 'Skips empty project names
                    Dim IsBuiltin As Boolean = False
                    For Temp2 = 0 To BuiltInProjects.GetUpperBound(0)
                        Application.DoEvents()
                        If Projects(0, Temp1) = BuiltInProjects(Temp2, 0) Then 'Checks to see if the project name is bult-in
                            ' A built-in list goes only into clbProjSearch with a suffix, for
                            ' example "X" shows as "X (Built-in list)", and never into cmbProj.
                            frmSettings.clbProjSearch.Items.Add(Projects(0, Temp1) & " (Built-in list)") 'if yes, add (Built-in list) stamp
                            IsBuiltin = True 'set to true for use later in procedure
                            Exit For
                        End If
                    Next
                    If IsBuiltin = False Then
                        frmSettings.clbProjSearch.Items.Add(Projects(0, Temp1)) 'if not bult-in list, just add its name
                        frmSettings.cmbProj.Items.Add(Projects(0, Temp1)) 'Poplulates cmbProj combobox in frmSettings
                    End If
                    If strToInt(Projects(1, Temp1)) = 1 Then
                        ' Count - 1 is the index of the item just added in this pass.
                        frmSettings.clbProjSearch.SetItemChecked(frmSettings.clbProjSearch.Items.Count - 1, True) 'Checks the item just added when its Project's flag is 1
                    End If
                End If

            Next
            ' Clearing the flag makes the next click in the box wipe it again.
            ClickFlag = False
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub txtAddProj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddProj.Click
        ' The first click removes the placeholder text.
        If ClickFlag = False Then txtAddProj.Text = Nothing : ClickFlag = True
    End Sub

    Private Sub txtAddProj_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddProj.KeyPress
        strTemp1 = e.KeyChar.ToString 'strTemp1 - temporary string variable
        ' A local code: the add loops, which let keys through, count with Temp1.
        Dim keyCode As Int16 = Asc(strTemp1)
        ' Enter, key code 13, acts like clicking Add.
        If keyCode = 13 Then btnAddProj.PerformClick()
    End Sub

    Private Sub frmAddRemProj_FormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            errorNum = 704 : userMessage = "" : errorSeverity = 2
            ' Only writes the settings file if an add, remove or move happened while the form was
            ' open.
            If PLchanged = True Then updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, _
                                                        UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, _
                                                        version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)

            errorNum = 705 : userMessage = "" : errorSeverity = 2
            ' The form is shown without the typed text, so a name that is still in the box has not
            ' been added.
            If txtAddProj_changed = True And txtAddProj.Text <> "" Then
                Dim msg As String() = New String(4) {"Progect list " & Chr(34), txtAddProj.Text, Chr(34) & " has not been added." & Chr(13) & "Click " & Chr(34) & "Set Location..." & Chr(34) & " button in order to add the Project list" & Chr(13) & "Would you like to add  " & Chr(34), txtAddProj.Text, Chr(34) & " Progect list ?"}
                ' Answering Yes cancels the close and keeps the form open, so the user can set a
                ' location and add the list.
                If MessageBox.Show(msg(0) & msg(1) & msg(2) & msg(3) & msg(4), "ElreFen", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then e.Cancel = True
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub frmAddRemProj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        errorNum = 364 : userMessage = "" : errorSeverity = 2

        Try

            PLchanged = False
            ' This local shadows the field of the same name; it counts grid rows, which differ
            ' from slot indices when Projects has gaps.
            Dim i1 As Int16 = -1

            For Temp1 = 0 To NumOfProj - 1
                Application.DoEvents()
                If Projects(0, Temp1) <> Nothing Then

                    ' One row is added for each non-empty slot; rows are linked to slots by name,
                    ' not by index.
                    Me.dgvProj.Rows.Add()
                    i1 = i1 + 1
                    dgvProj.Item("projName", i1).Value = Projects(0, Temp1)
                    dgvProj.Item("projLoc", i1).Value = Projects(2, Temp1)
                    Me.dgvProj.Columns("projName").ReadOnly = True
                    Me.dgvProj.Columns("projLoc").ReadOnly = True
                    Me.dgvProj.Columns("spacer").ReadOnly = True

                    For Temp2 = 0 To BuiltInProjects.GetUpperBound(0)
                        Application.DoEvents()
                        ' A built-in list is grayed and its tick made read-only, so Check All
                        ' skips it and it cannot be ticked for removal or moving.
                        If Projects(0, Temp1) = BuiltInProjects(Temp2, 0) Then
                            dgvProj.Item("projName", i1).Style.ForeColor = Color.Gray
                            dgvProj.Item("projName", i1).Style.SelectionForeColor = Color.Gray
                            dgvProj.Item("projLoc", i1).Style.ForeColor = Color.Gray
                            dgvProj.Item("projLoc", i1).Style.SelectionForeColor = Color.Gray
                            dgvProj.Item("state", i1).ReadOnly = True

                        End If
                    Next
                End If

            Next

            Exit Sub

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub btnRemProj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemProj.Click
        errorNum = 365 : userMessage = "" : errorSeverity = 2
        Try
            Dim k, m As Int16
            ' Any ticked row is enough to go on; with none ticked the user is warned and nothing
            ' changes.
            i = dgvProj.RowCount
            For Temp1 = 0 To i - 1
                Application.DoEvents()
                If dgvProj.Item("state", Temp1).Value = True Then GoTo check
            Next
            MessageBox.Show("Please select Project Lists", "ElreFen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
' The form is dimmed while the confirmation is shown and is restored at the end whatever the
' answer.
check:      Me.Opacity = 0.9

            If MessageBox.Show("Do you want to delete selected Project Lists?", "ElreFen", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Dim filesel(1) As String
                Dim rcount As Int16


                rcount = dgvProj.RowCount

                For m = 0 To rcount - 1
                    Application.DoEvents()
                    If Me.dgvProj.Item("state", m).Value = True Then
                        For k = 0 To NumOfProj - 1
                            Application.DoEvents()
                            ' The matching slot is set to Nothing and not compacted; the loops
                            ' that skip empty slots pass over the gap, and a later Add shifts only
                            ' up to the first gap.
                            If Projects(0, k) = Me.dgvProj.Item("projName", m).Value Then
                                Projects(0, k) = Nothing
                                Exit For
                            End If
                        Next

                        For k = 0 To frmSettings.clbProjSearch.Items.Count - 1
                            Application.DoEvents()
                            ' Non-built-in entries in clbProjSearch hold the bare name, so they
                            ' match here; built-in entries carry a suffix but cannot be ticked.
                            If frmSettings.clbProjSearch.Items(k) = Me.dgvProj.Item("projName", m).Value Then
                                frmSettings.clbProjSearch.Items.RemoveAt(k)
                                Exit For
                            End If
                        Next

                        For k = 0 To frmSettings.cmbProj.Items.Count - 1
                            Application.DoEvents()
                            If frmSettings.cmbProj.Items(k) = Me.dgvProj.Item("projName", m).Value Then
                                frmSettings.cmbProj.Items.RemoveAt(k)
                                Exit For
                            End If
                        Next

                        ' The list's file is the name plus ".txt" inside its folder; it is deleted
                        ' only if it exists.
                        If System.IO.File.Exists(Me.dgvProj.Item("projLoc", m).Value & "\" & Me.dgvProj.Item("projName", m).Value & ".txt") Then System.IO.File.Delete(Me.dgvProj.Item("projLoc", m).Value & "\" & Me.dgvProj.Item("projName", m).Value & ".txt")
                        ' The row is hidden rather than removed, so the row indices m used by this
                        ' loop stay valid. Its tick goes, so no later Remove or move takes it again.
                        dgvProj.Rows(m).Visible = False
                        dgvProj.Item("state", m).Value = False


                    End If
                Next

                ' Marked as changed even if no slot matched, because the grid and files were
                ' touched.
                frmSettings.markChanged()
                PLchanged = True
                ' With the removed rows unticked, the buttons follow the ticks left.
                dgvProj_CurrentCellDirtyStateChanged(sender, e)
            End If
            Me.Opacity = 1
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub CheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllToolStripMenuItem.Click
        errorNum = 366 : userMessage = "" : errorSeverity = 2
        Try
            ' The grid is hidden while the values change and shown again after the loop.
            Me.dgvProj.Visible = False
            Dim rcount As Int16 = dgvProj.Rows.Count
            ' Built-in lists, whose tick is read-only, and removed, hidden rows stay unticked.
            For rowIdx As Int16 = 0 To rcount - 1
                System.Windows.Forms.Application.DoEvents()
                If Me.dgvProj.Rows(rowIdx).Visible And Not Me.dgvProj.Item("state", rowIdx).ReadOnly Then Me.dgvProj.Item("state", rowIdx).Value = True
            Next
            Me.dgvProj.Visible = True
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub


    Private Sub CheckAllToolStripMenuItem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllToolStripMenuItem.MouseLeave
        ' Together with MouseMove this gives a hover effect: black text under the pointer, white
        ' after it leaves.
        Me.CheckAllToolStripMenuItem.ForeColor = System.Drawing.Color.White
    End Sub

    Private Sub CheckAllToolStripMenuItem_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckAllToolStripMenuItem.MouseMove
        ' Black while the pointer moves over the item.
        Me.CheckAllToolStripMenuItem.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub UncheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UncheckAllToolStripMenuItem.Click
        errorNum = 367 : userMessage = "" : errorSeverity = 2
        Try
            Me.dgvProj.Visible = False
            Dim rcount As Int16 = dgvProj.Rows.Count
            For rowIdx As Int16 = 0 To rcount - 1
                System.Windows.Forms.Application.DoEvents()
                ' Every row is unticked, including hidden and read-only ones, which is harmless
                ' since those carry no tick.
                Me.dgvProj.Item("state", rowIdx).Value = False
            Next
            Me.dgvProj.Visible = True
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub UncheckAllToolStripMenuItem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UncheckAllToolStripMenuItem.MouseLeave
        ' Same hover effect as the Check All item.
        Me.UncheckAllToolStripMenuItem.ForeColor = System.Drawing.Color.White
    End Sub

    Private Sub UncheckAllToolStripMenuItem_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UncheckAllToolStripMenuItem.MouseMove
        Me.UncheckAllToolStripMenuItem.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub btnChngLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChngLoc.Click
        errorNum = 368 : userMessage = "" : errorSeverity = 2
        Try

            Dim i, x, y As Int16
            i = dgvProj.RowCount
            For x = 0 To i - 1
                System.Windows.Forms.Application.DoEvents()
                ' The same any-tick check as Remove; with nothing ticked the folder dialog is
                ' never shown.
                If dgvProj.Item("state", x).Value = True Then GoTo check
            Next
            MessageBox.Show("Please select Project Lists", "ElreFen", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
check:      Dim FolderBrowser As New FolderBrowserDialog

            If FolderBrowser.ShowDialog = DialogResult.OK Then

                Dim strTemp3 As String
                strTemp3 = FolderBrowser.SelectedPath

                i = dgvProj.Rows.Count
                For x = 0 To i - 1
                    System.Windows.Forms.Application.DoEvents()
                    If dgvProj.Item("state", x).Value = True Then
                        ' Rows that were removed are hidden and unticked, so they are never moved
                        ' here.
                        If System.IO.File.Exists(dgvProj.Item("projLoc", x).Value & "\" & dgvProj.Item("projName", x).Value & ".txt") Then
                            Try

                                ' Example: a list "Work" in folder F1 moves from F1\Work.txt to
                                ' F2\Work.txt. File.Move throws if the target exists, and the
                                ' inner Catch then keeps the old location.
                                System.IO.File.Move(dgvProj.Item("projLoc", x).Value & "\" & dgvProj.Item("projName", x).Value & ".txt", strTemp3 & "\" & dgvProj.Item("projName", x).Value & ".txt")
                                ' The grid and Projects are updated only after the move succeeds.
                                dgvProj.Item("projLoc", x).Value = strTemp3
                                For y = 0 To NumOfProj - 1
                                    System.Windows.Forms.Application.DoEvents()
                                    If Projects(0, y) = dgvProj.Item("projName", x).Value Then
                                        Projects(2, y) = strTemp3
                                        Exit For
                                    End If

                                Next

                            Catch ex As Exception
                                ' A failed move is reported for this row only, and the loop goes
                                ' on with the remaining ticked rows.
                                MessageBox.Show("Can't move " & dgvProj.Item("projName", x).Value & ".txt" & Chr(13) & Chr(10) & ex.Message.ToString, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End Try
                        Else
                            ' With no file to move, only the stored location changes; the file
                            ' will be looked for in the new folder.
                            dgvProj.Item("projLoc", x).Value = strTemp3
                            For y = 0 To NumOfProj - 1
                                System.Windows.Forms.Application.DoEvents()
                                If Projects(0, y) = dgvProj.Item("projName", x).Value Then
                                    Projects(2, y) = strTemp3
                                    Exit For
                                End If

                            Next

                        End If
                    End If
                Next
                ' Marked as changed even if every move failed.
                frmSettings.markChanged()
                PLchanged = True
            End If

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub dgvProj_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvProj.CurrentCellDirtyStateChanged
        If dgvProj.IsCurrentCellDirty Then
            ' Commits the tick at once so that the Value read below reflects the click and not the
            ' previous state.
            dgvProj.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
        Dim x As Int16
        i = dgvProj.RowCount
        ' Enables both buttons at the first ticked row. Otherwise the last row processed disables
        ' them, and with zero rows the loop does not run and the buttons keep their state.
        For x = 0 To i - 1
            System.Windows.Forms.Application.DoEvents()
            If dgvProj.Item("state", x).Value = True Then
                btnRemProj.Enabled = True
                btnChngLoc.Enabled = True
                Exit For
            Else
                btnRemProj.Enabled = False
                btnChngLoc.Enabled = False
            End If
        Next
    End Sub

    Private Sub dgvProj_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProj.CellContentClick
        ' Mono raises no dirty-state event for a tick: the tick still waits in the editing cell.
        If dgvProj.CurrentCell.EditedFormattedValue <> dgvProj.CurrentCell.Value Then
            dgvProj.CommitEdit(DataGridViewDataErrorContexts.Commit)
            dgvProj_CurrentCellDirtyStateChanged(sender, e)
        End If
    End Sub

    Private Sub txtAddProj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddProj.TextChanged
        ' An empty box or the placeholder disables Add; clearing the box after an Add goes through
        ' here as well.
        If txtAddProj.Text = "Enter the name of a new Project List" Or txtAddProj.Text = "" Then
            txtAddProj.ForeColor = System.Drawing.Color.Gray
            btnAddProj.Enabled = False
        Else
            txtAddProj.ForeColor = System.Drawing.Color.Black
            btnAddProj.Enabled = True
            txtAddProj_changed = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Nothing typed means nothing to lose, so the form closes at once.
        If txtAddProj.Text = "Enter the name of a new Project List" Or txtAddProj.Text = "" Then
            Me.Close()
            Exit Sub
        End If

        Dim result As DialogResult = MessageBox.Show("In order to add " & Chr(39) & txtAddProj.Text & Chr(39) & " Project List, please set Project List location.", "ElreFen", MessageBoxButtons.OKCancel)
        ' OK keeps the form open so the user can set the location; Cancel closes it, and the
        ' Closing handler may ask again about the typed name.
        If result = Windows.Forms.DialogResult.Cancel Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Closing goes through the Closing handler, which saves changes and may cancel the close.
        Me.Close()
        Exit Sub
    End Sub
End Class
