' Handles the settings form's acronym grids: it adds rows to the black list grid and keeps the
' white list grid's groups consistent as the user toggles, edits and adds acronyms and
' definitions. In the white list each acronym owns a run of consecutive rows that share one
' background colour. The run's first row carries an Apply or Cancel marker in AddRemW and the
' group size in DefNumW, and each row's DefCountW gives its position in the run. Menu handlers
' build these runs and the cell handlers recolour text by the Apply/Cancel and SelW state. The
' shared aut flag is raised during programmatic changes so that CellEndEdit and CellValueChanged
' skip their own reactions, and each handler first stores an error number that treatError receives
' if it fails.
Imports System.Drawing
Imports System.Drawing.Color
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region "BLACKLIST CONTROLS"

    ''' <summary>
    ''' Appends a black list row, marks it Apply, shades it by the parity of the new row count and
    ''' moves the current cell to it. Adding rows is allowed only for the duration of Rows.Add, so
    ''' the grid shows no blank new-row line of its own.
    ''' </summary>
    Private Sub AddNewAcronymToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem1.Click
        errorNum = 225 : userMessage = "" : errorSeverity = 2
        Try
            tableBlack.AllowUserToAddRows = True
            tableBlack.Rows.Add()
            tableBlack.AllowUserToAddRows = False

            ' Count is read after the add, so Count - 1 is the index of the new row.
            Dim Count As Integer = tableBlack.RowCount

            tableBlack("AddRem", Count - 1).Value = Apply
            tableBlack("Acronym", Count - 1).ToolTipText = "Click to edit"

            'color
            EvOdd = Count Mod 2
            ' An even count gives White and an odd count Lavender, so neighbouring rows alternate;
            ' for example, the third row (Count 3) is Lavender and the fourth is White.
            If EvOdd = 0 Then
                col = White
            Else
                col = Lavender
            End If
            tableBlack.Rows(Count - 1).Cells(0).Style.BackColor = col
            tableBlack.Rows(Count - 1).Cells(1).Style.BackColor = col

            ' Making the new row current also scrolls it into view.
            tableBlack.CurrentCell = tableBlack("AddRem", Count - 1)


            Try
                ' Treats the grid's second child control as its vertical scroll bar and narrows
                ' Acronym by 16 pixels while that bar shows (357 against 373), so the two columns
                ' fill the same width either way.
                Dim scrollBar As VScrollBar = tableBlack.Controls(1)
                If scrollBar.Visible = True Then
                    tableBlack.Columns("AddRem").Width = 100
                    tableBlack.Columns("Acronym").Width = 357
                Else
                    tableBlack.Columns("AddRem").Width = 100
                    tableBlack.Columns("Acronym").Width = 373
                End If
                scrollBar = Nothing
            Catch ex As Exception
                ' A failure in the width step is only shown in a message box and does not reach
                ' treatError.
                MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
            End Try
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub AddNewAcronymToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem1.MouseLeave

    End Sub

    Private Sub AddNewAcronymToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewAcronymToolStripMenuItem1.MouseMove

    End Sub

    Private Sub EditToolStripMenuItem_MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.MouseLeave

    End Sub

    Private Sub EditToolStripMenuItem_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EditToolStripMenuItem.MouseMove

    End Sub

#End Region

#Region "WHITELIST CONTROLS"

    ''' <summary>
    ''' Toggles an acronym group between Apply and Cancel when its AddRemW cell is clicked. Cancel
    ''' greys the acronym and every definition of the group, and Apply makes the acronym black again
    ''' and colours each definition black or grey by its own SelW tick. aut is held True meanwhile,
    ''' so the colour and value changes made here don't set off the CellEndEdit or CellValueChanged
    ''' logic.
    ''' </summary>
    Private Sub tableWhite_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableWhite.CellClick
        errorNum = 226 : userMessage = "" : errorSeverity = 2
        Dim i As Integer
        Try
            aut = True
            ' Header clicks arrive with row index -1 and are ignored.
            If Not e.RowIndex < 0 Then
                If tableWhite.Columns(e.ColumnIndex).Name = "AddRemW" Then
                    ' Is compares by reference, so only a row holding the very Apply or Cancel
                    ' object counts as an acronym row; definition rows hold Blank and fall
                    ' through.
                    If tableWhite("AddRemW", e.RowIndex).Value Is Apply Then
                        tableWhite("AddRemW", e.RowIndex).Value = Cancel
                        tableWhite("AcronymW", e.RowIndex).Style.ForeColor = Gray
                        tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Gray
                        If myFunctions2.strToInt(tableWhite("DefNumW", e.RowIndex).Value) > 1 Then
                            ' The group's other definitions are the DefNumW - 1 rows straight
                            ' below the acronym row; for example, DefNumW 3 on row 5 covers rows 6
                            ' and 7.
                            For i = 1 To myFunctions2.strToInt(tableWhite("DefNumW", e.RowIndex).Value) - 1
                                ' DoEvents lets pending window messages, including other events of
                                ' this form, run on each pass.
                                Application.DoEvents()
                                tableWhite("DefinitionW", e.RowIndex + i).Style.ForeColor = Gray
                            Next
                        End If
                    ElseIf tableWhite("AddRemW", e.RowIndex).Value Is Cancel Then
                        tableWhite("AddRemW", e.RowIndex).Value = Apply
                        tableWhite("AcronymW", e.RowIndex).Style.ForeColor = Black
                        If tableWhite("SelW", e.RowIndex).Value = True Then
                            tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Black
                        ElseIf tableWhite("SelW", e.RowIndex).Value = False Then
                            tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Gray
                        End If
                        If myFunctions2.strToInt(tableWhite("DefNumW", e.RowIndex).Value) > 1 Then
                            For i = 1 To myFunctions2.strToInt(tableWhite("DefNumW", e.RowIndex).Value) - 1
                                Application.DoEvents()
                                If tableWhite("SelW", e.RowIndex + i).Value = True Then
                                    tableWhite("DefinitionW", e.RowIndex + i).Style.ForeColor = Black
                                ElseIf tableWhite("SelW", e.RowIndex + i).Value = False Then
                                    tableWhite("DefinitionW", e.RowIndex + i).Style.ForeColor = Gray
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
    ''' After an edit, keeps a definition's SelW tick and colour in step with whether it has text,
    ''' and keeps acronym names unique within the white list.
    ''' </summary>
    Private Sub tableWhite_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableWhite.CellEndEdit
        errorNum = 227 : userMessage = "" : errorSeverity = 2
        Dim i As Integer
        Try
            If tableWhite.Columns(e.ColumnIndex).Name = "DefinitionW" Then
                ' Empty text compares equal to Nothing here, so clearing a definition takes the
                ' Else branch.
                If tableWhite("DefinitionW", e.RowIndex).Value <> Nothing Then
                    tableWhite("SelW", e.RowIndex).Value = True
                    tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Black
                    ' On an acronym row the group size flips between 0 and 1 with its own
                    ' definition text. A group that already holds added definitions (DefNumW 2 or
                    ' more) is left alone.
                    If tableWhite("AddRemW", e.RowIndex).Value Is Apply Or tableWhite("AddRemW", e.RowIndex).Value Is Cancel Then
                        If tableWhite("DefNumW", e.RowIndex).Value = "0" Then
                            tableWhite("DefCountW", e.RowIndex).Value = "1"
                            tableWhite("DefNumW", e.RowIndex).Value = "1"
                        End If
                    End If
                Else
                    tableWhite("SelW", e.RowIndex).Value = False
                    tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Gray
                    If tableWhite("AddRemW", e.RowIndex).Value Is Apply Or tableWhite("AddRemW", e.RowIndex).Value Is Cancel Then
                        If tableWhite("DefNumW", e.RowIndex).Value = "1" Then
                            tableWhite("DefCountW", e.RowIndex).Value = "0"
                            tableWhite("DefNumW", e.RowIndex).Value = "0"
                        End If
                    End If
                End If
            End If
            ' The duplicate check is skipped while aut is set, that is, during programmatic
            ' changes.
            If Not aut Then
                If tableWhite.Columns(e.ColumnIndex).Name = "AcronymW" Then
                    ' Scans every row for the same acronym text, and a match on any other row
                    ' clears the edited cell. Once the cell is empty, the <> "" test stops any
                    ' further message in the same scan.
                    For i = 0 To tableWhite.RowCount - 1
                        If tableWhite("AcronymW", i).Value = tableWhite("AcronymW", e.RowIndex).Value Then
                            If Not i = e.RowIndex And tableWhite("AcronymW", e.RowIndex).Value <> "" Then
                                MsgBox("Acronym '" & tableWhite("AcronymW", e.RowIndex).Value & "' is already in use in the White List" & vbCr & "You can add new Definition to '" & tableWhite("AcronymW", e.RowIndex).Value & "'", MsgBoxStyle.OkOnly)
                                ' Because aut is False here, clearing the cell also passes through
                                ' CellValueChanged, which clears sortAcronymW for this row.
                                tableWhite("AcronymW", e.RowIndex).Value = ""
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
    ''' Sets the AddRemW tooltip to describe what a click would do next, based on the row's current
    ''' marker.
    ''' </summary>
    Private Sub tableWhite_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles tableWhite.CellMouseMove
        errorNum = 228 : userMessage = "" : errorSeverity = 2
        Try
            If Not e.RowIndex < 0 Then
                If tableWhite.Columns(e.ColumnIndex).Name = "AddRemW" Then
                    If tableWhite("AddRemW", e.RowIndex).Value Is Apply Then
                        tableWhite("AddRemW", e.RowIndex).ToolTipText = "Click to remove"
                    ElseIf tableWhite("AddRemW", e.RowIndex).Value Is Cancel Then
                        tableWhite("AddRemW", e.RowIndex).ToolTipText = "Click to add"
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only to user changes (aut False). A SelW tick recolours its definition, an acronym
    ''' edit is copied to sortAcronymW, and a definition typed on a row with no sort key gets a key
    ''' derived from the row above.
    ''' </summary>
    Private Sub tableWhite_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tableWhite.CellValueChanged
        errorNum = 229 : userMessage = "" : errorSeverity = 2
        Try
            If Not aut Then
                If tableWhite.Columns(e.ColumnIndex).Name = "SelW" Then
                    ' A tick on a row without definition text is forced back to False, so SelW can
                    ' stay True only where a definition exists.
                    If tableWhite("DefinitionW", e.RowIndex).Value <> Nothing Then
                        tableWhite("SelW", e.RowIndex).ReadOnly = False
                    Else
                        tableWhite("SelW", e.RowIndex).ReadOnly = True
                        tableWhite("SelW", e.RowIndex).Value = False
                        tableWhite("SelW", e.RowIndex).ReadOnly = False
                    End If
                    ' DefCountW 1 is the acronym row itself. For later rows the acronym row lies
                    ' DefCountW - 1 rows up; for example, DefCountW 3 on row 10 points to row 8.
                    ' The definition is recoloured only while that group is Apply, so a cancelled
                    ' group stays grey.
                    If tableWhite("DefCountW", e.RowIndex).Value = "1" Then
                        If tableWhite("AddRemW", e.RowIndex).Value Is Apply Then
                            If tableWhite("SelW", e.RowIndex).Value = True Then
                                tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Black
                            ElseIf tableWhite("SelW", e.RowIndex).Value = False Then
                                tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Gray
                            End If
                        End If
                    ElseIf myFunctions2.strToInt(tableWhite("DefCountW", e.RowIndex).Value) > 1 Then
                        If tableWhite("AddRemW", e.RowIndex - myFunctions2.strToInt(tableWhite("DefCountW", e.RowIndex).Value) + 1).Value Is Apply Then
                            If tableWhite("SelW", e.RowIndex).Value = True Then
                                tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Black
                            ElseIf tableWhite("SelW", e.RowIndex).Value = False Then
                                tableWhite("DefinitionW", e.RowIndex).Style.ForeColor = Gray
                            End If
                        End If
                    End If
                ElseIf tableWhite.Columns(e.ColumnIndex).Name = "AcronymW" Then
                    tableWhite("sortAcronymW", e.RowIndex).Value = tableWhite("AcronymW", e.RowIndex).Value
                ElseIf tableWhite.Columns(e.ColumnIndex).Name = "DefinitionW" Then
                    ' Each key is the one above plus "1", as in ABC, ABC1, ABC11, so in a text
                    ' sort every row follows the row before it. Row 0 has no row above and is
                    ' skipped.
                    If tableWhite("sortAcronymW", e.RowIndex).Value = "" And Not e.RowIndex = 0 Then
                        tableWhite("sortAcronymW", e.RowIndex).Value = tableWhite("sortAcronymW", e.RowIndex - 1).Value & "1"
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Commits the edit as soon as the current cell becomes dirty, so a SelW check box click raises
    ''' CellValueChanged at once rather than when the cell loses focus.
    ''' </summary>
    Private Sub tableWhite_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tableWhite.CurrentCellDirtyStateChanged
        If tableWhite.IsCurrentCellDirty Then
            tableWhite.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub EditToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem1.MouseLeave, EditToolStripMenuItem2.MouseLeave

    End Sub

    Private Sub EditToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EditToolStripMenuItem1.MouseMove, EditToolStripMenuItem2.MouseMove

    End Sub

    ''' <summary>
    ''' Appends a white list acronym row with an Apply marker and empty group counts (DefNumW and
    ''' DefCountW "0"), then makes it the current cell.
    ''' </summary>
    Private Sub AddNewAcronymToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem2.Click
        errorNum = 230 : userMessage = "" : errorSeverity = 2
        Dim Count As Integer
        Dim i As Short
        Try
            tableWhite.AllowUserToAddRows = True
            tableWhite.Rows.Add()
            tableWhite.AllowUserToAddRows = False

            Count = tableWhite.RowCount

            tableWhite("AddRemW", Count - 1).Value = Apply

            'color
            WhiteNum = WhiteNum + 1
            ' WhiteNum counts acronym groups rather than rows, so successive groups alternate
            ' White and Lavender however many definition rows they hold. AddNewDefinition relies
            ' on this colour change to find where a group ends.
            EvOdd = WhiteNum Mod 2
            If EvOdd = 0 Then
                col = White
            Else
                col = Lavender
            End If
            ' Paints cells 0 to 6 of the row so that each of them carries the group colour read
            ' later by AddNewDefinition.
            For i = 0 To 6
                Application.DoEvents()
                tableWhite.Rows(Count - 1).Cells(i).Style.BackColor = col
            Next

            tableWhite("DefCountW", Count - 1).Value = "0"
            tableWhite("DefNumW", Count - 1).Value = "0"
            tableWhite.CurrentCell = tableWhite("AddRemW", Count - 1)
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub AddNewAcronymToolStripMenuItem2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem2.MouseLeave, AddNewAcronymToolStripMenuItem5.MouseLeave

    End Sub

    Private Sub AddNewAcronymToolStripMenuItem2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewAcronymToolStripMenuItem2.MouseMove, AddNewAcronymToolStripMenuItem5.MouseMove

    End Sub

    ''' <summary>
    ''' Adds a definition row at the end of the current row's group, copies the group colour to it,
    ''' and updates the counts held by the group's acronym row.
    ''' </summary>
    Private Sub AddNewDefinitionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewDefinitionToolStripMenuItem.Click
        errorNum = 231 : userMessage = "" : errorSeverity = 2
        Dim curColor, nextColor As Color
        Dim curRow, newRow, rowCount, g, h As Integer
        Dim i As Short
        Dim rowsTotal As Integer
        Try
            rowsTotal = tableWhite.Rows.Count
            ' With no rows there is no current row to work from, so the handler returns.
            If rowsTotal = 0 Then
                Exit Sub
            End If
            tableWhite.AllowUserToAddRows = False
            ' curColor comes from the current cell, which carries the group colour because every
            ' painted cell of a group row shares it.
            curRow = tableWhite.CurrentRow.Index
            curColor = tableWhite.CurrentCell.Style.BackColor
            rowCount = tableWhite.RowCount

            ' The rows of one acronym share a background colour, so the first row below with a
            ' different colour marks where its group ends. The new definition goes there, or at
            ' the bottom when the group is last.
            For h = 1 To rowCount - curRow
                Application.DoEvents()
                ' If no colour change comes first, the last pass (h = rowCount - curRow) ends
                ' here. For example, with 5 rows and curRow 2, rows 3 and 4 of the same colour
                ' lead to h = 3 and a row appended at index 5.
                If curRow + h = rowCount Then
                    newRow = rowCount
                    tableWhite.Rows.Add()
                    Exit For
                End If
                nextColor = tableWhite("AddRemW", curRow + h).Style.BackColor
                If nextColor <> curColor Then
                    newRow = curRow + h
                    tableWhite.Rows.Insert(newRow)
                    Exit For
                End If
            Next

            For i = 0 To 6
                Application.DoEvents()
                tableWhite.Rows(newRow).Cells(i).Style.BackColor = curColor
            Next

            ' Blank marks a definition row, so the Is Apply and Is Cancel tests elsewhere skip it,
            ' and its acronym cell is locked against editing.
            tableWhite("AddRemW", newRow).Value = Blank
            tableWhite("AcronymW", newRow).ReadOnly = True

            ' Walks up from the current row to the group's acronym row, which is the first row
            ' marked Apply or Cancel, and gives up once it has checked DefMax rows without a
            ' match.
            g = curRow
            Do
                ' The error number records which stage was running if an exception reaches
                ' treatError.
                errorNum = 232
                If g = curRow - DefMax Then
                    Exit Do
                End If
                If tableWhite("AddRemW", g).Value Is Apply Or tableWhite("AddRemW", g).Value Is Cancel Then
                    ' The acronym row holds definition 1 even before it has text, so the first
                    ' added row becomes definition 2 of a group of two, e.g. DefNumW 0 gives
                    ' DefNumW 2 and a new DefCountW of 2.
                    If tableWhite("DefNumW", g).Value = "0" Then
                        tableWhite("DefNumW", g).Value = "2"
                        tableWhite("DefCountW", g).Value = "1"
                        tableWhite("DefCountW", newRow).Value = "2"
                        Exit Do
                    End If
                    ' Otherwise the group grows by one, and because the new row sits last in the
                    ' group its position equals the new size; for example, DefNumW 2 becomes 3 and
                    ' the new row gets DefCountW 3.
                    tableWhite("DefNumW", g).Value = CStr(myFunctions2.strToInt(tableWhite("DefNumW", g).Value) + 1)
                    tableWhite("DefCountW", newRow).Value = tableWhite("DefNumW", g).Value
                    Exit Do
                End If
                g = g - 1
            Loop

            errorNum = 233
            ' Moves the user straight to the new row's definition cell, ready for typing.
            tableWhite.CurrentCell = tableWhite("DefinitionW", newRow)
            tableWhite.AllowUserToAddRows = False
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub AddNewDefinitionToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewDefinitionToolStripMenuItem.MouseLeave, AddNewDefinitionToolStripMenuItem3.MouseLeave

    End Sub

    Private Sub AddNewDefinitionToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewDefinitionToolStripMenuItem.MouseMove, AddNewDefinitionToolStripMenuItem3.MouseMove

    End Sub

    ''' <summary>
    ''' Sets every cancelled acronym group back to Apply and colours it as CellClick does. aut is
    ''' raised and the grid is hidden during the loop, and Busy names the work in progress.
    ''' </summary>
    Private Sub SelectAllAcronymsToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem2.Click
        errorNum = 234 : userMessage = "" : errorSeverity = 2
        Dim i, r As Integer
        Try
            Busy = "Selecting Acronyms"
            tableWhite.Visible = False
            i = tableWhite.RowCount
            aut = True
            ' The bound i - 1 is taken once when the loop starts, so reusing i as the inner
            ' counter does not change how many rows are visited.
            For r = 0 To i - 1
                If tableWhite("AddRemW", r).Value Is Cancel Then
                    tableWhite("AddRemW", r).Value = Apply
                    tableWhite("AcronymW", r).Style.ForeColor = Black
                    If tableWhite("SelW", r).Value = True Then
                        tableWhite("DefinitionW", r).Style.ForeColor = Black
                    ElseIf tableWhite("SelW", r).Value = False Then
                        tableWhite("DefinitionW", r).Style.ForeColor = Gray
                    End If
                    ' As in CellClick, the group's extra definitions are the DefNumW - 1 rows
                    ' below r, each coloured by its own SelW tick.
                    If myFunctions2.strToInt(tableWhite("DefNumW", r).Value) > 1 Then
                        For i = 1 To myFunctions2.strToInt(tableWhite("DefNumW", r).Value) - 1
                            Application.DoEvents()
                            If tableWhite("SelW", r + i).Value = True Then
                                tableWhite("DefinitionW", r + i).Style.ForeColor = Black
                            ElseIf tableWhite("SelW", r + i).Value = False Then
                                tableWhite("DefinitionW", r + i).Style.ForeColor = Gray
                            End If
                        Next
                    End If
                End If
            Next
            aut = False
            Busy = "Free"
            tableWhite.Visible = True
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub SelectAllAcronymsToolStripMenuItem2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem2.MouseLeave, SelectAllAcronymsToolStripMenuItem5.MouseLeave

    End Sub

    Private Sub SelectAllAcronymsToolStripMenuItem2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelectAllAcronymsToolStripMenuItem2.MouseMove, SelectAllAcronymsToolStripMenuItem5.MouseMove

    End Sub

    ''' <summary>
    ''' Marks every Apply group as Cancel and greys its acronym and all its definitions, which is
    ''' the bulk form of clicking each acronym row's AddRemW cell.
    ''' </summary>
    Private Sub RemoveAllAcronymsToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem2.Click
        errorNum = 235 : userMessage = "" : errorSeverity = 2
        Dim i, r As Integer
        Try
            Busy = "Removing Acronyms"
            tableWhite.Visible = False
            i = tableWhite.RowCount
            aut = True
            For r = 0 To i - 1
                If tableWhite("AddRemW", r).Value Is Apply Then
                    tableWhite("AddRemW", r).Value = Cancel
                    tableWhite("AcronymW", r).Style.ForeColor = Gray
                    tableWhite("DefinitionW", r).Style.ForeColor = Gray
                    ' Only acronym rows with DefNumW above 1 have definition rows below them to
                    ' grey; for example, DefNumW 2 on row r greys row r + 1.
                    If myFunctions2.strToInt(tableWhite("DefNumW", r).Value) > 1 Then
                        For i = 1 To myFunctions2.strToInt(tableWhite("DefNumW", r).Value) - 1
                            Application.DoEvents()
                            tableWhite("DefinitionW", r + i).Style.ForeColor = Gray
                        Next
                    End If
                End If
            Next
            aut = False
            Busy = "Free"
            tableWhite.Visible = True
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    Private Sub RemoveAllAcronymsToolStripMenuItem2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem2.MouseLeave, RemoveAllAcronymsToolStripMenuItem5.MouseLeave

    End Sub

    Private Sub RemoveAllAcronymsToolStripMenuItem2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RemoveAllAcronymsToolStripMenuItem2.MouseMove, RemoveAllAcronymsToolStripMenuItem5.MouseMove

    End Sub

#End Region

End Class
