' Loads a comma-separated white list file into a grid, lets the user edit it, then writes the grid
' back and reloads it. The same button does both, and its caption picks the mode. Each file line
' becomes one head row plus one continuation row for each definition after the first. The update
' pass depends on that row layout, on the DefNumW counts and on the sort order the load sets up,
' so the list must be displayed before it can be updated. Other handlers mark every black list row
' in or out, add a blank black list row, or apply settings and close. Module-level fields such as
' errorNum, Busy, aut, strTemp, TempArray, TableRow, col and EvOdd are shared across these
' handlers.
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In display mode it reads Whitelist.txt from WLloc into tableWhite and switches the caption
    ''' to update mode. In update mode it rebuilds the file text from the grid, replaces the file,
    ''' and reads it back so the grid shows exactly what was written. The form is hidden and a
    ''' "Loading" window is shown for the whole run. Both are restored on the normal path and in the
    ''' outer Catch.
    ''' </summary>
    Private Sub btnWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhite.Click

        ' errorNum is moved forward at each stage (801, 212, 213 through 217), so treatError in
        ' the outer Catch reports the last stage reached.
        errorNum = 211 : userMessage = "" : errorSeverity = 2
        Try
            ' Lite returns before any UI state is changed, so nothing has to be restored.
            If Lite = True Then frmBuyPRO.Show() : Exit Sub  'if the version is lite
            ' aut and Busy mark the work in progress. Both the normal path and the outer Catch
            ' reset them to False and "Free".
            aut = True : Busy = "Updating White Table" : tableWhite.Visible = False
            frmSettingsUpdate = True : Me.Visible = False
            frmSaving.Label1.Text = "Loading" : frmSaving.Show()

            errorNum = 801
            ' The mode comes from an exact match on the caption text, so any caption change must
            ' keep these strings and the ones set below in step.
            If btnWhite.Text = "Display White List" Then

                MenuStrip2.Visible = True : ContextMenuStrip2.Enabled = True
                ' WhiteNum counts head rows, meaning acronyms, not definitions.
                WhiteNum = 0
                If File.Exists(WLloc & "\Whitelist.txt") = True Then
                    Try
                        Using FRe As StreamReader = File.OpenText(WLloc & "\Whitelist.txt")

                        ' Rows are filled at index TableRow counting from 0, so this assumes the
                        ' grid is empty when display mode starts.
                        TableRow = 0
                        ' Peek returns -1 at end of stream, which ends the loop.
                        Do While FRe.Peek <> -1
                            strTemp = FRe.ReadLine()
                            ' Example: "NASA,Def A,Def B" splits into three fields with upper
                            ' bound 2. The head row gets DefNumW "2" and definition "Def A", and
                            ' one continuation row gets "Def B" with DefCountW "2".
                            TempArray = Split(strTemp, ",")

                            ' Comparing with Nothing treats it as an empty string, so blank lines
                            ' and lines starting with a comma add no rows. A line with no comma
                            ' holds an acronym with no definition yet.
                            If TempArray(0) <> Nothing Then
                                tableWhite.Rows.Add()
                                tableWhite("AcronymW", TableRow).Value = TempArray(0)
                                tableWhite("sortAcronymW", TableRow).Value = TempArray(0)
                                tableWhite("AcronymW", TableRow).ToolTipText = "Click to edit"
                                ' Only head rows get DefNumW. The coloring pass uses it to tell
                                ' head rows apart, and the update pass uses it to count how many
                                ' rows belong to the acronym.
                                tableWhite("DefNumW", TableRow).Value = CStr(TempArray.GetUpperBound(0))
                                tableWhite("DefCountW", TableRow).Value = "1"
                                WhiteNum = WhiteNum + 1
                                tableWhite("AddRemW", TableRow).Value = Apply
                                ' A line with no comma has upper bound 0, so the head row shows an
                                ' empty definition.
                                strTemp4 = If(TempArray.GetUpperBound(0) > 0, TempArray(1), "")
                                ' Matches of rgxExp become commas here, while the update pass
                                ' writes matches of rgxExp1 as "%%%". Between them these two
                                ' patterns decide how a comma inside a definition survives the
                                ' comma-separated line.
                                strTemp4 = rgxExp.Replace(strTemp4, ",")
                                tableWhite("DefinitionW", TableRow).Value = strTemp4
                                tableWhite("DefinitionW", TableRow).ToolTipText = "Click to edit"
                                ' SelW marks a definition to be kept. The update pass writes only
                                ' checked, non-empty definitions.
                                tableWhite("SelW", TableRow).Value = True
                                TableRow = TableRow + 1

                                If TempArray.GetUpperBound(0) > 1 Then
                                    For j = 2 To TempArray.GetUpperBound(0)
                                        tableWhite.Rows.Add()
                                        strTemp4 = TempArray(j)
                                        strTemp4 = rgxExp.Replace(strTemp4, ",")
                                        ' Appending a space and the definition number, padded to
                                        ' three digits, keeps continuation rows right after their
                                        ' head row and in order once the grid is sorted on this
                                        ' column: "NASA", "NASA 002" ... "NASA 010", then "NASA2".
                                        tableWhite("sortAcronymW", TableRow).Value = TempArray(0) & " " & j.ToString("000")
                                        tableWhite("DefinitionW", TableRow).Value = strTemp4
                                        tableWhite("DefinitionW", TableRow).ToolTipText = "Click to edit"
                                        tableWhite("SelW", TableRow).Value = True
                                        tableWhite("DefCountW", TableRow).Value = CStr(j)
                                        ' Continuation rows leave the acronym empty and locked, so
                                        ' the acronym can be edited only on the head row.
                                        tableWhite("AcronymW", TableRow).ReadOnly = True
                                        TableRow = TableRow + 1
                                    Next j
                                End If
                            End If
                            ' The check runs only after a whole line has been added, so every
                            ' continuation row has its head row. Lines after the cap are not
                            ' loaded.
                            If TableRow > 32000 Then Exit Do
                        Loop
                        errorNum = 212
                        End Using
                        ' Reached when the file exists but holds no line with a non-empty first
                        ' field.
                        If WhiteNum = 0 Then
                            frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
                            MsgBox("White List is empty", vbOKOnly + vbDefaultButton1, AppTitle)
                        Else
                            ' The sort puts each head row directly before its continuation rows,
                            ' and the update pass relies on that order.
                            tableWhite.Sort(tableWhite.Columns("sortAcronymW"), System.ComponentModel.ListSortDirection.Ascending)
                            Dim p As Integer = 0

                            ' p counts head rows only, and col changes only on head rows, so
                            ' continuation rows take their head's color. Example: head,
                            ' continuation, head gives Lavender, Lavender, White. After the sort,
                            ' row 0 is always a head row, so col is set before its first use.
                            For i = 0 To tableWhite.RowCount - 1
                                ' DoEvents lets the window process messages while a long grid is
                                ' colored.
                                Application.DoEvents()
                                If tableWhite("DefNumW", i).Value <> Nothing Then
                                    p = p + 1
                                    EvOdd = p Mod 2
                                    If EvOdd = 0 Then col = Color.White Else col = Color.Lavender
                                End If
                                ' Cells 0 through 6 are the seven grid columns that get the
                                ' background color.
                                For l = 0 To 6
                                    Application.DoEvents()
                                    tableWhite.Rows(i).Cells(l).Style.BackColor = col
                                Next l
                            Next i
                        End If

                    Catch ex As Exception
                        ' This message is shown in place of the outer treatError report, so the
                        ' outer Catch does not run for read errors.
                        MsgBox(ex.Message.ToString(), vbExclamation, AppTitle)
                        ' A list read only in part is not shown, and the mode stays display, so no
                        ' update can write the part over the file.
                        tableWhite.Rows.Clear() : WhiteNum = -1
                    End Try
                Else
                    errorNum = 802
                    frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
                    MsgBox("White List is empty", vbOKOnly + vbDefaultButton1, AppTitle)
                End If
                ' WhiteNum is -1 only after a failed read. Then the caption stays and the next
                ' click loads again. A missing or empty file still moves to update mode.
                If WhiteNum >= 0 Then btnWhite.Text = "Update the White List"
                frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
            Else
                ' Update mode: the grid is walked in its sorted order and turned into one file
                ' line per acronym.
                errorNum = 213
                Dim Count As Integer = tableWhite.RowCount
                Dim j As Integer = 0
                Dim k As Integer = 1
                Dim k1 As Integer
                ' strTemp collects the whole file text, and strTemp1 builds the current line.
                strTemp = Nothing : strTemp1 = Nothing

                For i = 0 To Count - 1
                    Application.DoEvents()
                    ' Is compares references, so only cells holding the same Apply object match.
                    ' Continuation rows never set AddRemW, so they never start a line.
                    If tableWhite("AddRemW", i).Value Is Apply Then
                        If tableWhite("AcronymW", i).Value <> Nothing Then
                            ' Head rows with DefNumW 0, from a file line with no comma, are not
                            ' written.
                            If strToInt(tableWhite("DefNumW", i).Value) > 0 Then
                                strTemp1 = tableWhite("AcronymW", i).Value

                                ' The head row and the DefNumW - 1 rows after it hold this
                                ' acronym's definitions, so the layout from the load must be
                                ' intact.
                                For k1 = 0 To strToInt(tableWhite("DefNumW", i).Value) - 1
                                    Application.DoEvents()
                                    If tableWhite("SelW", i + k1).Value = True Then
                                        If tableWhite("DefinitionW", i + k1).Value <> Nothing Then
                                            strTemp4 = tableWhite("DefinitionW", i + k1).Value
                                            ' Matches of rgxExp1 become "%%%" so that a
                                            ' definition's own text does not add fields when the
                                            ' line is split on commas.
                                            strTemp4 = rgxExp1.Replace(strTemp4, "%%%")
                                            strTemp1 = strTemp1 & "," & strTemp4
                                            k = k + 1
                                        End If
                                    End If
                                Next k1
                                ' A line is written only if at least one definition was checked
                                ' and non-empty. An acronym with none is dropped from the file. j
                                ' counts the lines written.
                                If k > 1 Then strTemp = strTemp & strTemp1 & vbCrLf : j = j + 1
                                k = 1
                                ' After a For loop completes, k1 holds its end value plus one,
                                ' which is DefNumW. Example: a head at row 4 with DefNumW 3 sets i
                                ' to 4 + 3 - 1 = 6, and Next moves i to 7, the next head row.
                                i = i + k1 - 1
                            End If
                        End If
                    End If
                Next i

                errorNum = 214
                ' The old file is deleted before the new text is written. A failed delete only
                ' shows a message, and the write is still tried.
                If File.Exists(WLloc & "\Whitelist.txt") = True Then
                    Try
                        File.Delete(WLloc & "\Whitelist.txt")
                    Catch ex As Exception
                        messageToDisplay = ex.Message.ToString() & vbCrLf & "Unable to update the White List." & vbCrLf & "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." & vbCrLf & "Please contact your system administrator to request access."
                        MsgBox(messageToDisplay, vbExclamation, AppTitle)
                    End Try
                End If

                Try
                    ' CreateText creates or truncates the file. If it fails, the message is shown
                    ' and the read-back below still runs.
                    Dim objWriter As StreamWriter = File.CreateText(WLloc & "\Whitelist.txt")
                    objWriter.Write(strTemp)
                    objWriter.Close()
                Catch ex1 As Exception
                    messageToDisplay = ex1.Message.ToString() & vbCrLf & "Unable to update the White List." & vbCrLf & "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." & vbCrLf & "Please contact your system administrator to request access."
                    MsgBox(messageToDisplay, vbExclamation, AppTitle)
                End Try

                strTemp = Nothing : strTemp1 = Nothing

                errorNum = 215
                ' The grid is cleared and filled again from disk in the same layout as display
                ' mode, so what the user sees matches the saved file.
                tableWhite.Rows.Clear() : WhiteNum = 0
                If File.Exists(WLloc & "\Whitelist.txt") = True Then
                    Try
                        Using FRe As StreamReader = File.OpenText(WLloc & "\Whitelist.txt")

                        TableRow = 0
                        Do While FRe.Peek <> -1
                            strTemp = FRe.ReadLine()
                            TempArray = Split(strTemp, ",")
                            ' Same parsing as the display branch: blank lines and lines starting
                            ' with a comma add no rows.
                            If TempArray(0) <> Nothing Then
                                tableWhite.Rows.Add()
                                tableWhite("AcronymW", TableRow).Value = TempArray(0)
                                tableWhite("sortAcronymW", TableRow).Value = TempArray(0)
                                tableWhite("AcronymW", TableRow).ToolTipText = "Click to edit"
                                tableWhite("DefNumW", TableRow).Value = CStr(TempArray.GetUpperBound(0))
                                tableWhite("DefCountW", TableRow).Value = "1"
                                WhiteNum = WhiteNum + 1
                                tableWhite("AddRemW", TableRow).Value = Apply
                                strTemp4 = If(TempArray.GetUpperBound(0) > 0, TempArray(1), "")
                                strTemp4 = rgxExp.Replace(strTemp4, ",")
                                tableWhite("DefinitionW", TableRow).Value = strTemp4
                                tableWhite("DefinitionW", TableRow).ToolTipText = "Click to edit"
                                tableWhite("SelW", TableRow).Value = True
                                TableRow = TableRow + 1
                                If TempArray.GetUpperBound(0) > 1 Then
                                    For i = 2 To TempArray.GetUpperBound(0)
                                        tableWhite.Rows.Add()
                                        strTemp4 = TempArray(i)
                                        strTemp4 = rgxExp.Replace(strTemp4, ",")

                                        ' The same padded sort key as in display mode keeps
                                        ' continuation rows after their head row once the grid is
                                        ' sorted.
                                        tableWhite("sortAcronymW", TableRow).Value = TempArray(0) & " " & i.ToString("000")
                                        tableWhite("DefinitionW", TableRow).Value = strTemp4
                                        tableWhite("DefinitionW", TableRow).ToolTipText = "Click to edit"
                                        tableWhite("SelW", TableRow).Value = True
                                        tableWhite("DefCountW", TableRow).Value = CStr(i)
                                        tableWhite("AcronymW", TableRow).ReadOnly = True
                                        TableRow = TableRow + 1
                                    Next i
                                End If
                            End If
                            ' Reading stops at the same 32000-row cap as in display mode.
                            If TableRow > 32000 Then Exit Do
                        Loop
                        errorNum = 216
                        End Using
                    Catch ex As Exception
                        MsgBox(ex.Message.ToString(), vbExclamation, AppTitle)
                        ' A list read back only in part is not shown, and the mode returns to
                        ' display, so no update can write the part over the file.
                        tableWhite.Rows.Clear() : btnWhite.Text = "Display White List"
                    End Try
                    ' The empty-list message appears when the written file holds no acronym line,
                    ' for example when every definition was unchecked.
                    If WhiteNum = 0 Then
                        frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
                        MsgBox("White List is empty", vbOKOnly + vbDefaultButton1, AppTitle)
                    Else
                        errorNum = 217
                        ' The grid is sorted and colored again with the same head-row alternation
                        ' as in display mode.
                        tableWhite.Sort(tableWhite.Columns("sortAcronymW"), System.ComponentModel.ListSortDirection.Ascending)
                        Dim p As Integer = 0

                        For i = 0 To tableWhite.RowCount - 1
                            Application.DoEvents()
                            If tableWhite("DefNumW", i).Value <> Nothing Then
                                p = p + 1
                                EvOdd = p Mod 2
                                If EvOdd = 0 Then col = Color.White Else col = Color.Lavender
                            End If
                            For l = 0 To 6
                                Application.DoEvents()
                                tableWhite.Rows(i).Cells(l).Style.BackColor = col
                            Next l
                        Next i
                    End If
                Else
                    ' Reached only when the file could not be created, so there is nothing to read
                    ' back.
                    frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
                    MsgBox("White List is empty", vbOKOnly + vbDefaultButton1, AppTitle)
                End If
            End If
            ' These values are restored on every normal exit, even where a branch above has
            ' already closed the loading window and shown the form.
            tableWhite.Visible = True : frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
            Busy = "Free" : aut = False

        Catch ex As Exception
            ' The grid, form, loading window and busy flags are put back before treatError runs,
            ' so a failure does not leave the settings window hidden.
            tableWhite.Visible = True : frmSettingsUpdate = False : Me.Visible = True : frmSaving.Close()
            Busy = "Free" : aut = False
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Five OK buttons share this handler. Settings are applied with "OK" before the form closes.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDAok.Click, btnACok.Click, btnDBok.Click, btnWSok.Click, btnMok.Click
        applySettings("OK")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Marks every black list row whose AddRem is Cancel as Apply and turns its acronym black. Rows
    ''' already marked Apply are left as they are.
    ''' </summary>
    Private Sub SelectAllAcronymsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem.Click
        errorNum = 218 : userMessage = "" : errorSeverity = 2
        Try
            ' Hiding the grid during the loop keeps it from repainting after each cell change. It
            ' is shown again after the loop.
            tableBlack.Visible = False
            Dim Count As Integer = tableBlack.RowCount
            For i = 0 To Count - 1
                ' Is tests reference identity, so a cell matches only if it holds the same Cancel
                ' object.
                If tableBlack("AddRem", i).Value Is Cancel Then
                    tableBlack("AddRem", i).Value = Apply : tableBlack("Acronym", i).Style.ForeColor = Color.Black
                End If
            Next i : tableBlack.Visible = True
        Catch ex As Exception
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
    Private Sub SelectAllAcronymsToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem.MouseLeave
    End Sub
    Private Sub SelectAllAcronymsToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelectAllAcronymsToolStripMenuItem.MouseMove
    End Sub
    ''' <summary>
    ''' Marks every black list row whose AddRem is Apply as Cancel and greys its acronym, which is
    ''' the reverse of the select-all handler.
    ''' </summary>
    Private Sub RemoveAllAcronymsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem.Click
        errorNum = 219 : userMessage = "" : errorSeverity = 2
        Try
            tableBlack.Visible = False
            Dim Count As Integer = tableBlack.RowCount
            For i = 0 To Count - 1
                If tableBlack("AddRem", i).Value Is Apply Then
                    tableBlack("AddRem", i).Value = Cancel : tableBlack("Acronym", i).Style.ForeColor = Color.Gray
                End If
            Next i : tableBlack.Visible = True
        Catch ex As Exception
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
    Private Sub RemoveAllAcronymsToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem.MouseLeave
    End Sub
    Private Sub RemoveAllAcronymsToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RemoveAllAcronymsToolStripMenuItem.MouseMove
    End Sub
    Private Sub EditToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub EditToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached elsewhere with AddHandler. Unlike the
    ''' handled version, it leaves the grid visible while it changes cells.
    ''' </summary>
    Private Sub SelectAllAcronymsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        errorNum = 220 : userMessage = "" : errorSeverity = 2
        Try
            Dim Count As Integer = tableBlack.RowCount
            For i = 0 To Count - 1
                If tableBlack("AddRem", i).Value Is Cancel Then
                    tableBlack("AddRem", i).Value = Apply : tableBlack("Acronym", i).Style.ForeColor = Color.Black
                End If
            Next i
        Catch ex As Exception
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
    Private Sub SelectAllAcronymsToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub SelectAllAcronymsToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub
    ''' <summary>
    ''' Has no Handles clause. It does the same remove-all marking as the handled version, without
    ''' hiding the grid.
    ''' </summary>
    Private Sub RemoveAllAcronymsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        errorNum = 221 : userMessage = "" : errorSeverity = 2
        Try
            Dim Count As Integer = tableBlack.RowCount
            For i = 0 To Count - 1
                If tableBlack("AddRem", i).Value Is Apply Then
                    tableBlack("AddRem", i).Value = Cancel : tableBlack("Acronym", i).Style.ForeColor = Color.Gray
                End If
            Next i
        Catch ex As Exception
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
    Private Sub RemoveAllAcronymsToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub RemoveAllAcronymsToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub
    ''' <summary>
    ''' The handled select-all for the second menu item. It uses the same Cancel-to-Apply marking
    ''' and hides the grid during the loop.
    ''' </summary>
    Private Sub SelectAllAcronymsToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem1.Click
        errorNum = 222 : userMessage = "" : errorSeverity = 2
        Try
            tableBlack.Visible = False
            Dim Count As Integer = tableBlack.RowCount
            For i = 0 To Count - 1
                If tableBlack("AddRem", i).Value Is Cancel Then
                    tableBlack("AddRem", i).Value = Apply : tableBlack("Acronym", i).Style.ForeColor = Color.Black
                End If
            Next i : tableBlack.Visible = True
        Catch ex As Exception
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub
    Private Sub SelectAllAcronymsToolStripMenuItem1_MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem1.MouseLeave
    End Sub
    Private Sub SelectAllAcronymsToolStripMenuItem1_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelectAllAcronymsToolStripMenuItem1.MouseMove
    End Sub
    ''' <summary>
    ''' The handled remove-all for the second menu item. It uses the same Apply-to-Cancel marking
    ''' and hides the grid during the loop.
    ''' </summary>
    Private Sub RemoveAllAcronymsToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem1.Click
        errorNum = 223 : userMessage = "" : errorSeverity = 2
        Try
            tableBlack.Visible = False
            Dim Count As Integer = tableBlack.RowCount
            For i = 0 To Count - 1
                If tableBlack("AddRem", i).Value Is Apply Then
                    tableBlack("AddRem", i).Value = Cancel : tableBlack("Acronym", i).Style.ForeColor = Color.Gray
                End If
            Next i : tableBlack.Visible = True
        Catch ex As Exception
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
    Private Sub RemoveAllAcronymsToolStripMenuItem1_MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem1.MouseLeave
    End Sub
    Private Sub RemoveAllAcronymsToolStripMenuItem1_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RemoveAllAcronymsToolStripMenuItem1.MouseMove
    End Sub
    ''' <summary>
    ''' Adds one blank black list row at the end, marks it Apply, gives it the alternating color,
    ''' and moves the current cell to it.
    ''' </summary>
    Private Sub AddNewAcronymToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem.Click
        errorNum = 224 : userMessage = "" : errorSeverity = 2
        Try
            ' Adding rows is allowed only around this one Rows.Add, and the setting is turned off
            ' again right after.
            tableBlack.AllowUserToAddRows = True
            tableBlack.Rows.Add()
            tableBlack.AllowUserToAddRows = False
            Dim Count As Integer = tableBlack.RowCount
            ' Count is the new row count, so Count - 1 is the index of the row just added.
            tableBlack("AddRem", Count - 1).Value = Apply : tableBlack("Acronym", Count - 1).ToolTipText = "Click to edit"
            ' The count is 1-based, so the new row is Lavender when it is odd. Example: a third
            ' row gives 3 Mod 2 = 1, so it is Lavender and alternates with the White second row.
            EvOdd = Count Mod 2
            If EvOdd = 0 Then col = Color.White Else col = Color.Lavender
            ' Only cells 0 and 1 are colored, for the AddRem and Acronym columns.
            tableBlack.Rows(Count - 1).Cells(0).Style.BackColor = col
            tableBlack.Rows(Count - 1).Cells(1).Style.BackColor = col
            ' Setting CurrentCell moves the focus to the new row and scrolls it into view.
            tableBlack.CurrentCell = tableBlack("AddRem", Count - 1)
            ' The cast assumes the grid's second child control is its vertical scroll bar.
            ' DirectCast throws otherwise, and the Catch reports error 224.
            Dim scrollBar As VScrollBar = DirectCast(tableBlack.Controls.Item(1), VScrollBar)
            If scrollBar.Visible = True Then
                ' With the bar visible, Acronym is 16 pixels narrower than otherwise (357 instead
                ' of 373), next to the fixed 100-pixel AddRem column.
                tableBlack.Columns("AddRem").Width = 100 : tableBlack.Columns("Acronym").Width = 357
            Else
                tableBlack.Columns("AddRem").Width = 100 : tableBlack.Columns("Acronym").Width = 373
            End If
            scrollBar = Nothing
        Catch ex As Exception
            Call treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
    Private Sub AddNewAcronymToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem.MouseLeave
    End Sub
    Private Sub AddNewAcronymToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewAcronymToolStripMenuItem.MouseMove
    End Sub
End Class
