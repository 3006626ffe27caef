' Manages a per-project acronym list on the settings form. A comma-separated text file, with one
' acronym per line followed by its definitions, is loaded into the tableProject grid, edited there
' and written back. btnProject does both directions, and its caption serves as the mode: in
' display mode it reads the file, and in update mode it writes the applied, ticked rows, rewrites
' the file and reloads it. Each acronym becomes a head row holding its first definition and the
' count DefNumP, followed by one row per further definition whose DefCountP is its position in the
' group. The grid events and menu items keep these counts, the Apply/Cancel state, the ticks, the
' grey/black text and the alternating band colours consistent, because the writer and several
' handlers find a group by walking them. The shared flag aut is raised while code changes cells,
' so the value-change handlers skip work meant for user edits.
Imports System.IO
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does a full load or a full save-and-reload depending on the button caption, which is the
    ''' only mode state: "Display Project List" reads the file into the grid and then switches the
    ''' caption, and any other caption writes the grid to the file. errorNum moves on at each stage
    ''' (249 to 255) so treatError in the outer Catch reports how far the work got. That Catch also
    ''' restores the grid, the form and Busy, so an exception does not leave the UI hidden.
    ''' </summary>
    Private Sub btnProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProject.Click
        ' The three error values are set before the Try so treatError receives them even when the
        ' first statement throws.
        errorNum = 249
        userMessage = ""
        errorSeverity = 2

        Try

            Dim FoundProj As Boolean = False

            ' When Lite is set, only frmBuyPRO is shown and neither the grid nor the file is
            ' touched.
            If Lite Then
                frmBuyPRO.Show()
                Exit Sub
            End If

            ' aut stays True for the whole fill, so CellValueChanged and CellEndEdit ignore the
            ' many cell writes below; it is reset to False on each exit path of this handler.
            aut = True

            ' Busy holds a description of the running task until it is set back to "Free" at the
            ' end, on the error path too.
            Busy = "Updating Project List Table"

            'disable the UI during the process
            tableProject.Visible = False

            FileName = Nothing
            ProjName = cmbProj.Text
            ' Column 0 of Projects holds the name matched against the combo text and column 2 the
            ' folder, so project "Sales" in folder F gives the path F\Sales.txt; only the first
            ' NumOfProj entries are searched and the first match wins.
            For x = 0 To NumOfProj - 1
                If Projects(0, x) = ProjName Then
                    FoundProj = True
                    FileName = Projects(2, x) + "\" + ProjName + ".txt"
                    Exit For
                End If
            Next
            ' With no match the grid is shown again, Busy and aut are reset and the caption is
            ' unchanged, so nothing is read or written.
            If Not FoundProj Then
                MsgBox("Please enter a valid Project Name", , AppTitle)
                tableProject.Visible = True
                Busy = "Free" : aut = False
                Exit Sub
            End If
            ' From here the settings form is hidden behind frmSaving; every branch below closes
            ' frmSaving and shows the form again.
            frmSettingsUpdate = True
            Me.Visible = False
            frmSaving.Label1.Text = "Loading"
            frmSaving.Show()


            If btnProject.Text = "Display Project List" Then

                ' ProjNum counts head rows, not grid rows; it restarts at 0 here and later seeds
                ' the band colour of acronyms added by hand.
                tableProject.Rows.Clear()
                ProjNum = 0
                ' The add and select menus are enabled only once a list is displayed; choosing
                ' another project disables them again.
                MenuStrip3.Visible = True
                ContextMenuStrip3.Enabled = True

                If File.Exists(FileName) Then
                    Try
                        Using fileReader As StreamReader = File.OpenText(FileName)

                        ' TableRow is the index of the next row to fill, since each row is added
                        ' at the end of the grid before it is sorted.
                        TableRow = 0

                        Do While fileReader.Peek() <> -1

                            ' Each line is an acronym followed by its definitions, e.g.
                            ' "ABC,first,second" splits into three parts with upper bound 2.
                            strTemp = fileReader.ReadLine()

                            TempArray = Split(strTemp, ",")

                            ' Splitting an empty line gives one empty element, and comparing it to
                            ' Nothing is True in VB, so blank lines add no row. A line with no comma
                            ' holds an acronym with no definition yet.
                            If TempArray(0) <> Nothing Then
                                tableProject.Rows.Add()

                                tableProject("AcronymP", TableRow).Value = TempArray(0)
                                tableProject("sortAcronymP", TableRow).Value = TempArray(0)
                                tableProject("AcronymP", TableRow).ToolTipText = "Click to edit"

                                ' The head's DefNumP is the number of definitions on the line: 2
                                ' for "ABC,first,second", 0 for a bare "ABC". Only head rows get
                                ' DefNumP, which the colouring pass later uses to tell heads from
                                ' definition rows.
                                tableProject("DefNumP", TableRow).Value = CStr(TempArray.GetUpperBound(0))

                                ' DefCountP is a row's position in its group, 1 for the head;
                                ' CellValueChanged and the select-all handlers subtract it to
                                ' climb back to the head.
                                tableProject("DefCountP", TableRow).Value = "1"
                                ProjNum += 1
                                ' Only head rows hold Apply or Cancel in AddRemP; definition rows
                                ' read from the file leave it empty, and the writer and CellClick
                                ' rely on that to skip them.
                                tableProject("AddRemP", TableRow).Value = Apply

                                ' The head row also carries the first definition, or an empty one
                                ' for a bare acronym.
                                strTemp4 = If(TempArray.GetUpperBound(0) > 0, TempArray(1), "")
                                ' Matches of rgxExp become commas here; the writer does the paired
                                ' step, turning rgxExp1 matches into "%%%" before joining with
                                ' commas.
                                strTemp4 = rgxExp.Replace(strTemp4, ",")

                                tableProject("DefinitionP", TableRow).Value = strTemp4
                                tableProject("DefinitionP", TableRow).ToolTipText = "Click to edit"

                                tableProject("SelP", TableRow).Value = True

                                TableRow += 1

                                ' Definitions after the first get their own rows, numbered from 2
                                ' in DefCountP, so "ABC,first,second" gives a head holding "first"
                                ' and one row holding "second" with DefCountP 2.
                                If TempArray.GetUpperBound(0) > 1 Then
                                    For y = 2 To TempArray.GetUpperBound(0)
                                        tableProject.Rows.Add()

                                        strTemp4 = TempArray(y)
                                        strTemp4 = rgxExp.Replace(strTemp4, ",")

                                        ' The key is the acronym, a space and the definition number
                                        ' padded to three digits, so "ABC 002" sorts after the head
                                        ' row "ABC", before "ABC 010" and before another acronym
                                        ' "ABC2". This keeps a group's rows behind their head, in
                                        ' order, when the grid is sorted by this column.
                                        tableProject("sortAcronymP", TableRow).Value = TempArray(0) + " " + y.ToString("000")

                                        tableProject("DefinitionP", TableRow).Value = strTemp4
                                        tableProject("DefinitionP", TableRow).ToolTipText = "Click to edit"

                                        tableProject("SelP", TableRow).Value = True
                                        tableProject("DefCountP", TableRow).Value = CStr(y)

                                        ' Only the head's acronym can be edited; definition rows
                                        ' show no acronym and keep that cell read-only.
                                        tableProject("AcronymP", TableRow).ReadOnly = True

                                        TableRow += 1

                                    Next
                                End If
                            End If

                            ' Reading stops once more than 32000 rows are in the grid; the rest of
                            ' the file is not loaded.
                            If TableRow > 32000 Then
                                Exit Do
                            End If
                        Loop
                        ' Reached only when the whole loop ends without an exception, so a failure
                        ' inside it is still reported as 249.
                        errorNum = 250
                        End Using
                    Catch Ex As Exception
                        MsgBox(Ex.Message.ToString, vbExclamation + vbOKOnly, AppTitle)
                        ' A list read only in part is not shown, and the mode stays display, so no
                        ' update can write the part over the file.
                        tableProject.Rows.Clear() : ProjNum = -1
                    End Try

                    ' ProjNum counts head rows read, or is -1 after a read error.
                    If ProjNum = 0 Then
                        frmSettingsUpdate = False
                        Me.Visible = True
                        frmSaving.Close()
                        MsgBox("Project List is empty", , AppTitle)
                    Else

                        'ReSort the datatable by Acronym
                        tableProject.Sort(tableProject.Columns("sortAcronymP"), ComponentModel.ListSortDirection.Ascending)

                        'apply for color
                        Dim shade As Integer = 0
                        ' Rows are banded per acronym after sorting: a row with DefNumP set is a
                        ' head and advances shade, odd shades give Lavender and even ones White,
                        ' and definition rows keep the head's colour because col changes only on
                        ' heads. With three heads the bands are Lavender, White, Lavender;
                        ' AddNewDefinition finds a group's end by this colour change.
                        For x = 0 To tableProject.RowCount - 1
                            ' DoEvents keeps the message loop running while a large list is
                            ' coloured.
                            Application.DoEvents()
                            If tableProject("DefNumP", x).Value <> Nothing Then
                                shade += 1

                                EvOdd = shade Mod 2

                                If EvOdd = 0 Then
                                    col = System.Drawing.Color.White
                                Else
                                    col = System.Drawing.Color.Lavender

                                End If
                            End If

                            ' All seven cells of a row get the band colour, so any one of them,
                            ' including AddRemP, can be compared to find the band.
                            For c = 0 To 6
                                Application.DoEvents()
                                tableProject.Rows(x).Cells(c).Style.BackColor = col
                            Next
                        Next
                    End If
                Else
                    frmSettingsUpdate = False
                    Me.Visible = True
                    frmSaving.Close()
                    MsgBox("Project List is empty", , AppTitle)
                End If

                ' Even when the file is missing or empty, the caption switches to update mode, so
                ' the next click writes the grid to this file; not after a failed read.
                If ProjNum >= 0 Then btnProject.Text = "Update the Project List"
                frmSettingsUpdate = False
                Me.Visible = True
                frmSaving.Close()

            Else
                ' Update mode: builds the new file text from the grid, rewrites the file, then
                ' reloads it so the grid shows what was saved.
                errorNum = 251

                ' Rows is fixed before the loop; y is moved ahead inside it to jump over whole
                ' groups.
                Dim Rows As Integer = tableProject.RowCount
                Dim ProNum As Integer = 0
                Dim Numb As Integer = 1
                Dim z As Integer
                strTemp = Nothing
                strTemp1 = Nothing

                For y = 0 To Rows - 1
                    Application.DoEvents()

                    ' Only applied heads are written; cancelled acronyms and the definition rows
                    ' themselves fail this test and add nothing.
                    If tableProject("AddRemP", y).Value Is Apply Then

                        If tableProject("AcronymP", y).Value <> Nothing Then
                            ' A head whose DefNumP is 0 has no definitions and is dropped, as is
                            ' an acronym left empty.
                            If strToInt(tableProject("DefNumP", y).Value) > 0 Then
                                strTemp1 = tableProject("AcronymP", y).Value

                                ' Rows y to y + DefNumP - 1 form the group, and a definition goes
                                ' on the line only when it is ticked and not empty. For head "ABC"
                                ' with DefNumP 3 and the middle row unticked, the line becomes
                                ' "ABC,first,third".
                                For z = 0 To strToInt(tableProject("DefNumP", y).Value) - 1
                                    Application.DoEvents()
                                    If tableProject("SelP", y + z).Value = True Then
                                        If tableProject("DefinitionP", y + z).Value <> Nothing Then
                                            strTemp4 = tableProject("DefinitionP", y + z).Value
                                            ' Matches of rgxExp1 in the definition become "%%%"
                                            ' before it is joined with commas.
                                            strTemp4 = rgxExp1.Replace(strTemp4, "%%%")
                                            strTemp1 = strTemp1 + "," + strTemp4
                                            Numb += 1
                                        End If
                                    End If
                                Next
                                ' Numb starts at 1 and grows per definition added, so an acronym
                                ' with no ticked, non-empty definition writes no line at all.
                                If Numb > 1 Then
                                    strTemp = strTemp + strTemp1 + vbCrLf
                                    ProNum += 1
                                End If

                                Numb = 1
                                ' After the inner loop z equals DefNumP, so y becomes the group's
                                ' last row and Next moves to the following head: a head at row 4
                                ' with DefNumP 3 leaves y at 6, then Next makes it 7.
                                y = y + z - 1
                            End If
                        End If
                    End If
                Next
                errorNum = 252
                ' The old file is deleted first and then created again; a failed delete shows a
                ' message and the create below is still tried, reporting its own failure the same
                ' way.
                If File.Exists(FileName) Then
                    Try
                        File.Delete(FileName)
                    Catch ex As Exception
                        messageToDisplay = ex.Message.ToString + vbCrLf + "Unable to update the Project List." + vbCrLf + "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." + vbCrLf + "Please contact your system administrator to request access."
                        MsgBox(messageToDisplay, vbExclamation + vbOKOnly, AppTitle)
                    End Try

                End If
                Try
                    ' When no acronym qualified, strTemp is Nothing and an empty file is written,
                    ' which the reload below reports as an empty list.
                    Dim objStreamWriter As StreamWriter = File.CreateText(FileName)
                    objStreamWriter.Write(strTemp)
                    objStreamWriter.Close()
                Catch ex As Exception
                    messageToDisplay = ex.Message.ToString + vbCrLf + "Unable to update the Project List." + vbCrLf + "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." + vbCrLf + "Please contact your system administrator to request access."
                    MsgBox(messageToDisplay, vbExclamation + vbOKOnly, AppTitle)
                End Try

                strTemp = Nothing
                strTemp1 = Nothing

                errorNum = 253

                ' The grid is rebuilt from the file just written, by the same steps as display
                ' mode, so sort keys, counts and colours match a fresh load.
                tableProject.Rows.Clear()
                ProjNum = 0

                If File.Exists(FileName) Then
                    Try
                        Using fileReader As StreamReader = File.OpenText(FileName)

                        TableRow = 0

                        Do While fileReader.Peek() <> -1

                            strTemp = fileReader.ReadLine()

                            TempArray = Split(strTemp, ",")

                            ' Same row layout as in display mode: a head row with DefNumP,
                            ' DefCountP 1, Apply and the first definition, then one row per
                            ' further definition.
                            If TempArray(0) <> Nothing Then
                                tableProject.Rows.Add()

                                tableProject("AcronymP", TableRow).Value = TempArray(0)
                                tableProject("sortAcronymP", TableRow).Value = TempArray(0)
                                tableProject("AcronymP", TableRow).ToolTipText = "Click to edit"

                                tableProject("DefNumP", TableRow).Value = CStr(TempArray.GetUpperBound(0))
                                tableProject("DefCountP", TableRow).Value = "1"
                                ProjNum += 1
                                tableProject("AddRemP", TableRow).Value = Apply

                                strTemp4 = If(TempArray.GetUpperBound(0) > 0, TempArray(1), "")
                                strTemp4 = rgxExp.Replace(strTemp4, ",")

                                tableProject("DefinitionP", TableRow).Value = strTemp4
                                tableProject("DefinitionP", TableRow).ToolTipText = "Click to edit"

                                tableProject("SelP", TableRow).Value = True

                                TableRow += 1

                                If TempArray.GetUpperBound(0) > 1 Then
                                    For y = 2 To TempArray.GetUpperBound(0)
                                        tableProject.Rows.Add()

                                        strTemp4 = TempArray(y)
                                        strTemp4 = rgxExp.Replace(strTemp4, ",")

                                        tableProject("sortAcronymP", TableRow).Value = TempArray(0) + " " + y.ToString("000")

                                        tableProject("DefinitionP", TableRow).Value = strTemp4
                                        tableProject("DefinitionP", TableRow).ToolTipText = "Click to edit"
                                        tableProject("SelP", TableRow).Value = True
                                        tableProject("DefCountP", TableRow).Value = CStr(y)

                                        tableProject("AcronymP", TableRow).ReadOnly = True

                                        TableRow += 1
                                    Next

                                End If
                            End If
                            If TableRow > 32000 Then
                                Exit Do
                            End If
                        Loop
                        errorNum = 254
                        End Using
                    Catch Ex As Exception
                        MsgBox(Ex.Message.ToString, vbExclamation + vbOKOnly, AppTitle)
                        ' A list read back only in part is not shown, and the mode returns to
                        ' display, so no update can write the part over the file.
                        tableProject.Rows.Clear() : btnProject.Text = "Display Project List"
                    End Try
                    If ProjNum = 0 Then
                        frmSettingsUpdate = False
                        Me.Visible = True
                        frmSaving.Close()
                        MsgBox("Project List is empty", , AppTitle)
                    Else

                        ' Now resort and colorize

                        errorNum = 255
                        'ReSort the datatable by Acronym
                        tableProject.Sort(tableProject.Columns("sortAcronymP"), ComponentModel.ListSortDirection.Ascending)

                        'apply for color
                        Dim shade As Integer = 0
                        For x = 0 To tableProject.RowCount - 1
                            Application.DoEvents()
                            If tableProject("DefNumP", x).Value <> Nothing Then
                                shade += 1

                                EvOdd = shade Mod 2

                                If EvOdd = 0 Then
                                    col = System.Drawing.Color.White
                                Else
                                    col = System.Drawing.Color.Lavender

                                End If
                            End If

                            For c = 0 To 6
                                Application.DoEvents()
                                tableProject.Rows(x).Cells(c).Style.BackColor = col
                            Next
                        Next
                    End If
                Else
                    frmSettingsUpdate = False
                    Me.Visible = True
                    frmSaving.Close()
                    MsgBox("Project List is empty", , AppTitle)
                End If

            End If

            ' In update mode the caption is left as it is, so each further click saves again; only
            ' a failed reload switches it back to display.
            tableProject.Visible = True
            frmSettingsUpdate = False
            Me.Visible = True
            frmSaving.Close()

            Busy = "Free"

            aut = False

        Catch ex As Exception
            ' On any exception the same UI state as a normal end is restored before treatError
            ' reports it; the caption is not changed here.
            tableProject.Visible = True : frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
            Busy = "Free" : aut = False
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    ''' <summary>
    ''' Gives a tip when the project drop-down closes while the first project name is empty; =
    ''' Nothing also matches "", so an empty first entry counts as no projects.
    ''' </summary>
    Private Sub cmbProj_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProj.DropDownClosed
        errorNum = 703
        userMessage = ""
        errorSeverity = 3
        Try
            If Projects(0, 0) = Nothing Then
                MsgBox("There are no custom project lists defined," + vbCr + _
                       "In order to add project list, go to ""Database associations"" tab and click ""Manage Project Lists…"" button", MsgBoxStyle.Information, "Tip")
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' A different project name resets the mode to display, so a list loaded for one project is not
    ''' written over another project's file. OldProjName takes the current text on the first call,
    ''' so the first selection does not reset the mode.
    ''' </summary>
    Private Sub cmbProj_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProj.SelectedIndexChanged
        errorNum = 256
        userMessage = ""
        errorSeverity = 2
        Try
            'if cmbProj changes then change the FileName var
            ProjName = cmbProj.Text
            If OldProjName = Nothing Then OldProjName = cmbProj.Text
            If ProjName <> OldProjName Then

                btnProject.Text = "Display Project List"
            End If
            ' FileName here has no folder; btnProject_Click builds the full path from Projects
            ' before any read or write.
            FileName = ProjName + ".txt"
            OldProjName = cmbProj.Text
            MenuStrip3.Visible = False
            ContextMenuStrip3.Enabled = False
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' A click in AddRemP of a head toggles between Apply and Cancel. A cancelled group turns grey
    ''' as a whole, and re-applying it restores each definition to black or grey by its SelP tick.
    ''' Definition rows hold neither value, so a click on them changes nothing.
    ''' </summary>
    Private Sub tableProject_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableProject.CellClick
        errorNum = 257
        userMessage = ""
        errorSeverity = 2
        Try
            ' aut is raised because setting AddRemP fires CellValueChanged, which must not treat
            ' that write as a user edit.
            aut = True
            If e.RowIndex >= 0 Then
                If tableProject.Columns(e.ColumnIndex).Name = "AddRemP" Then
                    If tableProject("AddRemP", e.RowIndex).Value Is Apply Then
                        tableProject("AddRemP", e.RowIndex).Value = Cancel
                        tableProject("AcronymP", e.RowIndex).Style.ForeColor = Color.Gray
                        tableProject("DefinitionP", e.RowIndex).Style.ForeColor = Color.Gray
                        ' The group spans DefNumP rows from the head, so the further definitions
                        ' are rows e.RowIndex + 1 to e.RowIndex + DefNumP - 1; with DefNumP 3 at
                        ' row 5 these are rows 6 and 7.
                        If strToInt(tableProject("DefNumP", e.RowIndex).Value) > 1 Then

                            For i = 1 To strToInt(tableProject("DefNumP", e.RowIndex).Value) - 1
                                Application.DoEvents()
                                tableProject("DefinitionP", e.RowIndex + i).Style.ForeColor = Color.Gray
                            Next
                        End If

                    ElseIf tableProject("AddRemP", e.RowIndex).Value Is Cancel Then

                        tableProject("AddRemP", e.RowIndex).Value = Apply
                        tableProject("AcronymP", e.RowIndex).Style.ForeColor = Color.Black
                        If tableProject("SelP", e.RowIndex).Value = True Then
                            tableProject("DefinitionP", e.RowIndex).Style.ForeColor = Color.Black
                        ElseIf tableProject("SelP", e.RowIndex).Value = False Then
                            tableProject("DefinitionP", e.RowIndex).Style.ForeColor = Color.Gray
                        End If

                        If strToInt(tableProject("DefNumP", e.RowIndex).Value) > 1 Then
                            For i = 1 To strToInt(tableProject("DefNumP", e.RowIndex).Value) - 1
                                Application.DoEvents()
                                If tableProject("SelP", e.RowIndex + i).Value = True Then
                                    tableProject("DefinitionP", e.RowIndex + i).Style.ForeColor = Color.Black
                                ElseIf tableProject("SelP", e.RowIndex + i).Value = False Then
                                    tableProject("DefinitionP", e.RowIndex + i).Style.ForeColor = Color.Gray
                                End If
                            Next
                        End If
                    End If
                End If
            End If
            aut = False
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' After a definition is typed or cleared, its tick and colour follow whether it has text. On a
    ''' head row the text also decides between 0 and 1 definitions: filling a new acronym's
    ''' definition moves DefNumP from "0" to "1", and clearing the only one moves it back, which
    ''' decides whether the writer keeps the acronym.
    ''' </summary>
    Private Sub tableProject_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableProject.CellEndEdit
        errorNum = 258
        userMessage = ""
        errorSeverity = 2
        Try
            If tableProject.Columns(e.ColumnIndex).Name = "DefinitionP" Then

                If tableProject("DefinitionP", e.RowIndex).Value <> Nothing Then
                    tableProject("SelP", e.RowIndex).Value = True
                    tableProject("DefinitionP", e.RowIndex).Style.ForeColor = Color.Black
                    If tableProject("AddRemP", e.RowIndex).Value Is Apply Or tableProject("AddRemP", e.RowIndex).Value Is Cancel Then
                        If tableProject("DefNumP", e.RowIndex).Value = "0" Then
                            tableProject("DefCountP", e.RowIndex).Value = "1"
                            tableProject("DefNumP", e.RowIndex).Value = "1"
                        End If
                    End If
                Else
                    tableProject("SelP", e.RowIndex).Value = False
                    tableProject("DefinitionP", e.RowIndex).Style.ForeColor = Color.Gray
                    If tableProject("AddRemP", e.RowIndex).Value Is Apply Or tableProject("AddRemP", e.RowIndex).Value Is Cancel Then
                        If tableProject("DefNumP", e.RowIndex).Value = "1" Then
                            tableProject("DefCountP", e.RowIndex).Value = "0"
                            tableProject("DefNumP", e.RowIndex).Value = "0"
                        End If
                    End If
                End If
            End If
            ' An acronym typed by the user that equals any other row's acronym is refused with a
            ' message and blanked. An empty acronym never counts as a clash. For example, typing
            ' "ABC" in a new head while row 3 holds "ABC" empties the new cell.
            If Not aut Then

                If tableProject.Columns(e.ColumnIndex).Name = "AcronymP" Then

                    For x = 0 To tableProject.RowCount - 1
                        If tableProject("AcronymP", x).Value = tableProject("AcronymP", e.RowIndex).Value Then
                            If (x <> e.RowIndex) And (tableProject("AcronymP", e.RowIndex).Value <> "") Then
                                MsgBox("Acronym '" & tableProject("AcronymP", e.RowIndex).Value & "' is already in use in this Project List" & vbCr _
                                & "You can add new Definition to '" & tableProject("AcronymP", e.RowIndex).Value & "'")
                                tableProject("AcronymP", e.RowIndex).Value = ""
                            End If
                        End If
                    Next

                End If

            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' The AddRemP tooltip says what a click will do: remove an applied acronym or add back a
    ''' cancelled one.
    ''' </summary>
    Private Sub tableProject_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles tableProject.CellMouseMove
        errorNum = 259
        userMessage = ""
        errorSeverity = 2
        Try
            If e.RowIndex >= 0 Then
                If tableProject.Columns(e.ColumnIndex).Name = "AddRemP" Then
                    If tableProject("AddRemP", e.RowIndex).Value Is Apply Then
                        tableProject("AddRemP", e.RowIndex).ToolTipText = "Click to remove"
                    ElseIf tableProject("AddRemP", e.RowIndex).Value Is Cancel Then
                        tableProject("AddRemP", e.RowIndex).ToolTipText = "Click to add"
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub tableProject_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableProject.CellValueChanged
        errorNum = 266
        userMessage = ""
        errorSeverity = 2
        Try
            ' Only edits made by the user: code that fills the grid sets aut.
            If Not aut Then
                If tableProject.Columns(e.ColumnIndex).Name = "SelP" Then
                    ' A definition without text can't be ticked.
                    If tableProject("DefinitionP", e.RowIndex).Value <> Nothing Then
                        tableProject("SelP", e.RowIndex).ReadOnly = False
                    Else
                        tableProject("SelP", e.RowIndex).ReadOnly = True
                        tableProject("SelP", e.RowIndex).Value = False
                        tableProject("SelP", e.RowIndex).ReadOnly = False
                    End If
                    ' The definition's acronym row lies DefCountP - 1 rows above it; its colour
                    ' follows the tick only while that acronym is applied.
                    If tableProject("AddRemP", e.RowIndex - Math.Max(strToInt(tableProject("DefCountP", e.RowIndex).Value), 1) + 1).Value Is Apply Then
                        If tableProject("SelP", e.RowIndex).Value = True Then
                            tableProject("DefinitionP", e.RowIndex).Style.ForeColor = Color.Black
                        ElseIf tableProject("SelP", e.RowIndex).Value = False Then
                            tableProject("DefinitionP", e.RowIndex).Style.ForeColor = Color.Gray
                        End If
                    End If
                ElseIf tableProject.Columns(e.ColumnIndex).Name = "AcronymP" Then
                    ' Editing a head's acronym copies it to the sort key, so the next sort places
                    ' the head by its new text.
                    tableProject("sortAcronymP", e.RowIndex).Value = tableProject("AcronymP", e.RowIndex).Value
                ElseIf tableProject.Columns(e.ColumnIndex).Name = "DefinitionP" Then
                    ' A definition row takes the previous row's sort key plus "1", so sorting keeps
                    ' each group under its acronym.
                    If tableProject("sortAcronymP", e.RowIndex).Value = "" And Not e.RowIndex = 0 Then
                        ' Below a row keyed "ABC 002", an added definition gets "ABC 0021" and
                        ' sorts after it and before "ABC 003".
                        tableProject("sortAcronymP", e.RowIndex).Value = tableProject("sortAcronymP", e.RowIndex - 1).Value & "1"
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub tableProject_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tableProject.CurrentCellDirtyStateChanged
        If tableProject.IsCurrentCellDirty Then
            ' Commits a tick at once, so CellValueChanged fires on the click.
            tableProject.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Appends a new head row at the end of the grid, applied and with no definition yet (DefNumP
    ''' and DefCountP "0"), and makes it current so Add New Definition extends this group. It is not
    ''' sorted into place until the list is saved and reloaded.
    ''' </summary>
    Private Sub AddNewAcronymToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem4.Click, AddNewAcronymToolStripMenuItem5.Click
        errorNum = 267
        userMessage = ""
        errorSeverity = 2
        Try
            tableProject.AllowUserToAddRows = True
            tableProject.Rows.Add()
            tableProject.AllowUserToAddRows = False
            Dim Count As Integer = tableProject.RowCount
            tableProject("AddRemP", Count - 1).Value = Apply
            ' Band colour alternates per acronym; adding a definition relies on it.
            ProjNum += 1
            ' After a load of three heads ProjNum is 3, so the new head is number 4 and gets White
            ' after the third head's Lavender, as the load colouring would give.
            EvOdd = ProjNum Mod 2
            If EvOdd = 0 Then
                col = Color.White
            Else
                col = Color.Lavender
            End If
            For c = 0 To 6
                Application.DoEvents()
                tableProject.Rows(Count - 1).Cells(c).Style.BackColor = col
            Next
            tableProject("DefCountP", Count - 1).Value = "0"
            tableProject("DefNumP", Count - 1).Value = "0"
            tableProject.CurrentCell = tableProject("AddRemP", Count - 1)
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a definition row at the end of the group that holds the current cell: the rows of one
    ''' acronym share a band colour, so the first row below with another colour ends it.
    ''' </summary>
    Private Sub AddNewDefinitionToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewDefinitionToolStripMenuItem2.Click, AddNewDefinitionToolStripMenuItem3.Click
        errorNum = 268
        userMessage = ""
        errorSeverity = 2
        Try
            If tableProject.RowCount = 0 Then Exit Sub
            tableProject.AllowUserToAddRows = False
            ' Num is the current row and StartClr its band colour; together they define the group
            ' to extend.
            Dim Num As Integer = tableProject.CurrentRow.Index
            Dim StartClr As Color = tableProject.CurrentCell.Style.BackColor
            Dim Count As Integer = tableProject.RowCount
            Dim Loc As Integer
            ' With the current row 5 in a Lavender band, rows 6 and 7 also Lavender and row 8
            ' White, the new row is inserted at 8; if the band runs to the last row, the new row
            ' is appended.
            For i As Integer = 1 To Count - Num
                Application.DoEvents()
                If Num + i = Count Then
                    Loc = Count
                    tableProject.Rows.Add()
                    Exit For
                ElseIf tableProject.Rows(Num + i).Cells("AddRemP").Style.BackColor <> StartClr Then
                    Loc = Num + i
                    tableProject.Rows.Insert(Loc)
                    Exit For
                End If
            Next i
            For c = 0 To 6
                Application.DoEvents()
                tableProject.Rows(Loc).Cells(c).Style.BackColor = StartClr
            Next
            ' Blank in AddRemP marks a definition row: it is neither Apply nor Cancel, so clicks,
            ' the writer and the select-all handlers treat it as part of the group above.
            tableProject("AddRemP", Loc).Value = Blank
            tableProject("AcronymP", Loc).ReadOnly = True
            ' Up from the current row, at most DefMax rows, to the acronym's own row.
            For x As Integer = Num To Num - DefMax + 1 Step -1
                errorNum = 269
                If tableProject("AddRemP", x).Value Is Apply Or tableProject("AddRemP", x).Value Is Cancel Then
                    ' A head at "0" and the new row make a group of two.
                    If tableProject("DefNumP", x).Value = "0" Then
                        tableProject("DefNumP", x).Value = "2"
                        tableProject("DefCountP", x).Value = "1"
                        tableProject("DefCountP", Loc).Value = "2"
                    Else
                        ' Otherwise the head gains one definition and the new row takes the new
                        ' count as its position: DefNumP "2" becomes "3", and the new row's
                        ' DefCountP is "3", matching its place at the end of the group.
                        tableProject("DefNumP", x).Value = CStr(strToInt(tableProject("DefNumP", x).Value) + 1)
                        tableProject("DefCountP", Loc).Value = tableProject("DefNumP", x).Value
                    End If
                    Exit For
                End If
            Next
            ' Focus moves to the new definition cell for typing; its text then sets the tick in
            ' CellEndEdit and the sort key in CellValueChanged.
            tableProject.CurrentCell = tableProject("DefinitionP", Loc)
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Select All Acronyms applies every acronym again, each definition black or grey by its tick;
    ''' Remove All Acronyms cancels them and greys their definitions, keeping the ticks.
    ''' </summary>
    Private Sub SelectAllAcronymsToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem4.Click, SelectAllAcronymsToolStripMenuItem5.Click, RemoveAllAcronymsToolStripMenuItem4.Click, RemoveAllAcronymsToolStripMenuItem5.Click
        errorNum = 270
        userMessage = ""
        errorSeverity = 2
        ' keep is True only for the two Select All items; the same handler serves Remove All with
        ' the states swapped.
        Dim keep As Boolean = sender Is SelectAllAcronymsToolStripMenuItem4 Or sender Is SelectAllAcronymsToolStripMenuItem5
        Try
            tableProject.Visible = False
            ' aut is raised and the grid hidden while many cells change, so the value-change
            ' handlers skip these writes.
            aut = True
            ' Each head in the other state is flipped, while heads already in the wanted state and
            ' definition rows are left alone. The group is DefNumP rows long, and at least one
            ' row, so a head with no definition still gets its own definition cell coloured.
            For i As Integer = 0 To tableProject.RowCount - 1
                If tableProject("AddRemP", i).Value Is If(keep, Cancel, Apply) Then
                    tableProject("AddRemP", i).Value = If(keep, Apply, Cancel)
                    tableProject("AcronymP", i).Style.ForeColor = If(keep, Color.Black, Color.Gray)
                    For j As Integer = 0 To Math.Max(strToInt(tableProject("DefNumP", i).Value), 1) - 1
                        Application.DoEvents()
                        tableProject("DefinitionP", i + j).Style.ForeColor = If(keep And tableProject("SelP", i + j).Value = True, Color.Black, Color.Gray)
                    Next
                End If
            Next
            aut = False
            tableProject.Visible = True
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks (Select All) or unticks (Remove All) every definition row; a ticked one turns black
    ''' only while its acronym, DefCountP - 1 rows above, is applied.
    ''' </summary>
    Private Sub SelectAllDefinitionsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllDefinitionsToolStripMenuItem2.Click, SelectAllDefinitionsToolStripMenuItem3.Click, RemoveAllDefinitionsToolStripMenuItem2.Click, RemoveAllDefinitionsToolStripMenuItem3.Click
        errorNum = 271
        userMessage = ""
        errorSeverity = 2
        Dim tick As Boolean = sender Is SelectAllDefinitionsToolStripMenuItem2 Or sender Is SelectAllDefinitionsToolStripMenuItem3
        Try
            tableProject.Visible = False
            aut = True
            For i As Integer = 0 To tableProject.RowCount - 1
                Application.DoEvents()
                ' Rows with DefCountP above 0 are definition slots, heads included, while a new
                ' acronym at "0" is skipped. For row 12 with DefCountP 3 the acronym checked is
                ' row 10. A ticked definition under a cancelled acronym keeps its current colour.
                If strToInt(tableProject("DefCountP", i).Value) > 0 Then
                    tableProject("SelP", i).Value = tick
                    If Not tick Then
                        tableProject("DefinitionP", i).Style.ForeColor = Color.Gray
                    ElseIf tableProject("AddRemP", i - strToInt(tableProject("DefCountP", i).Value) + 1).Value Is Apply Then
                        tableProject("DefinitionP", i).Style.ForeColor = Color.Black
                    End If
                End If
            Next
            aut = False
            tableProject.Visible = True
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
End Class
