Partial Public Class frmResults
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An acronym row (AddRem holds Apply or Cancel) is followed by the rest of its definition rows:
    ''' DefNum counts them all, the acronym row's own definition included.
    ''' </summary>
    Friend Function lastDefinitionRow(ByVal row As Integer) As Integer
        ' The first definition sits on the acronym row itself, so the span ends DefNum - 1 rows
        ' below it: row 5 with DefNum "3" gives 5 + 3 - 1 = 7, covering rows 5 to 7. A DefNum of
        ' "0" still gives the row itself, because Math.Max lifts the count to 1.
        Return row + Math.Max(strToInt(tblResults.Item("DefNum", row).Value), 1) - 1
    End Function

    ''' <summary>
    ''' Keeps (Apply) or drops (Cancel) the acronym on the row. A dropped acronym and its
    ''' definitions turn grey; a kept one turns black again, each definition as its tick says.
    ''' </summary>
    Private Sub markAcronym(ByVal row As Integer, ByVal keep As Boolean)
        Dim i As Integer
        ' CellClick, CellMouseMove and the menu handlers test this cell with Is, which compares
        ' references, so the value stored must be the very Apply or Cancel object and not an equal
        ' copy.
        tblResults.Item("AddRem", row).Value = If(keep, Apply, Cancel)
        tblResults.Item("Acronym", row).Style.ForeColor = If(keep, Color.Black, Color.Gray)
        ' The loop starts at the acronym row itself because that row carries its own first
        ' definition.
        For i = row To lastDefinitionRow(row)
            ' Lets pending window messages run between rows, so the grid repaints during a long
            ' loop and other events can be handled before it ends.
            Application.DoEvents()
            ' A definition turns black only when its acronym is kept and its own Sel tick is set,
            ' so an unticked definition stays grey under a kept acronym.
            tblResults.Item("Definition", i).Style.ForeColor = If(keep And tblResults.Item("Sel", i).Value = True, Color.Black, Color.Gray)
        Next
    End Sub

    Private Sub tblResults_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tblResults.CellClick
        ' errorNum and userMessage are changed as the work moves on (317 for Word, 318 for the web
        ' search), so treatError reports the step that failed.
        errorNum = 316 : userMessage = "" : errorSeverity = 3
        Try
            ' A click on a column header gives row -1, and a click on a row header gives column
            ' -1; both are ignored.
            If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
            ' strTemp2 is a shared field that other handlers also overwrite, so it is read afresh
            ' on every click.
            strTemp2 = tblResults.Item("Acronym", e.RowIndex).Value
            Select Case tblResults.Columns(e.ColumnIndex).Name
                Case "AddRem"
                    ' Only acronym rows hold Apply or Cancel; a definition row's click does nothing.
                    If tblResults.Item("AddRem", e.RowIndex).Value Is Apply Then
                        ' Apply marks a kept acronym, so clicking it drops the acronym.
                        markAcronym(e.RowIndex, False)
                    ElseIf tblResults.Item("AddRem", e.RowIndex).Value Is Cancel Then
                        ' Cancel marks a dropped acronym, so clicking it keeps the acronym again.
                        markAcronym(e.RowIndex, True)
                    End If
                Case "Find"
                    ' A row with no acronym text has nothing to find or search for.
                    If strTemp2 <> Nothing Then
                        ' The message is set before attachWord, so a failure there reaches the
                        ' user as this text.
                        errorNum = 317 : userMessage = "Can't detect open Word document"
                        attachWord()
                        ' Word is brought into view unless the results table has a monitor of
                        ' its own.
                        If Not TwoMonitors Then Me.WindowState = FormWindowState.Minimized
                        ' objRange is selected in Word only when findFirstInstance reports a
                        ' match.
                        If findFirstInstance(strTemp2) Then
                            objRange.Select()
                        End If
                        ' The reference is cleared whether or not a match was found, so no range
                        ' outlives this click.
                        objRange = Nothing
                    End If
                Case "SearchWeb"
                    If strTemp2 <> Nothing Then
                        errorNum = 318
                        ' Escaping keeps characters such as spaces, "&" or "/" from breaking the
                        ' URL, so "R&D" becomes "R%26D".
                        strTemp2 = Uri.EscapeDataString(strTemp2)
                        ' The engine names are the ones frmSettings' Load reads; an unknown one
                        ' falls back to abbreviations, as there.
                        Select Case SearchEngine
                            ' Each Process.Start is passed a plain URL, which the shell hands to
                            ' the default browser.
                            Case "acronymFinder"
                                Process.Start("http://www.acronymfinder.com/" & strTemp2 & ".html")
                            Case "theFreeDictionary"
                                Process.Start("http://acronyms.thefreedictionary.com/" & strTemp2)
                            Case "GoogleCustomSearch"
                                ' The "+" adds "acronym" as a second search word after the escaped
                                ' text.
                                Process.Start("http://www.google.com/search?q=" & strTemp2 & "+acronym")
                            Case Else
                                Process.Start("http://www.abbreviations.com/" & strTemp2)
                        End Select
                    End If
            End Select
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    Private Sub tblResults_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tblResults.CellEndEdit
        errorNum = 319 : userMessage = "" : errorSeverity = 3
        Dim x As Integer
        Try
            ' Edits in any column other than Definition and Acronym are ignored here.
            If tblResults.Columns(e.ColumnIndex).Name = "Definition" Then
                ' A definition typed is ticked and a definition cleared is unticked. On an acronym
                ' row, the first definition typed makes the count 1 and clearing it makes it 0.
                If tblResults.Item("Definition", e.RowIndex).Value <> Nothing Then
                    tblResults.Item("Sel", e.RowIndex).Value = True
                    tblResults.Item("Definition", e.RowIndex).Style.ForeColor = Color.Black
                    ' Only acronym rows keep DefNum and DefCount, so a definition row skips the
                    ' count update.
                    If tblResults.Item("AddRem", e.RowIndex).Value Is Apply Or tblResults.Item("AddRem", e.RowIndex).Value Is Cancel Then
                        ' Only the step from "0" to "1" is handled; typing on a row that already
                        ' counts definitions leaves the count unchanged.
                        If tblResults.Item("DefNum", e.RowIndex).Value = "0" Then
                            ' DefCount must move with DefNum because CellValueChanged uses it to
                            ' find the acronym row: with DefCount "1", row - 1 + 1 points back at
                            ' the row itself.
                            tblResults.Item("DefCount", e.RowIndex).Value = "1"
                            tblResults.Item("DefNum", e.RowIndex).Value = "1"
                        End If
                    End If
                Else
                    tblResults.Item("Sel", e.RowIndex).Value = False
                    tblResults.Item("Definition", e.RowIndex).Style.ForeColor = Color.Gray
                    If tblResults.Item("AddRem", e.RowIndex).Value Is Apply Or tblResults.Item("AddRem", e.RowIndex).Value Is Cancel Then
                        ' The count resets only when it is exactly "1". Clearing the first
                        ' definition of an acronym that has 3 leaves DefNum at "3", so
                        ' lastDefinitionRow still covers the rows below.
                        If tblResults.Item("DefNum", e.RowIndex).Value = "1" Then
                            tblResults.Item("DefCount", e.RowIndex).Value = "0"
                            tblResults.Item("DefNum", e.RowIndex).Value = "0"
                        End If
                    End If
                End If
            ElseIf tblResults.Columns(e.ColumnIndex).Name = "Acronym" And Not aut Then
                ' An acronym already in the table is refused and cleared; empty ones never match.
                For x = 0 To tblResults.RowCount - 1
                    ' The scan includes the edited row, which always matches itself; the next test
                    ' removes that case.
                    If tblResults.Item("Acronym", x).Value = tblResults.Item("Acronym", e.RowIndex).Value Then
                        ' Once the cell is cleared, later rows are compared with "", and this test
                        ' stops an empty acronym from counting as a duplicate.
                        If x <> e.RowIndex And tblResults.Item("Acronym", e.RowIndex).Value <> "" Then
                            MsgBox("Acronym '" & tblResults.Item("Acronym", e.RowIndex).Value & "' is already in use in the Results Table", MsgBoxStyle.OkOnly, AppTitle)
                            tblResults.Item("Acronym", e.RowIndex).Value = ""
                        End If
                    End If
                Next x
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    ''' <summary>
    ''' The tooltip is rewritten on each hover, so it follows the Apply or Cancel state that the
    ''' last click left.
    ''' </summary>
    Private Sub tblResults_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles tblResults.CellMouseMove
        errorNum = 320 : userMessage = "" : errorSeverity = 3
        Try
            ' Header cells give a negative index and carry no AddRem cell, so they are skipped.
            If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
                If tblResults.Columns(e.ColumnIndex).Name = "AddRem" Then
                    If tblResults.Item("AddRem", e.RowIndex).Value Is Apply Then
                        tblResults.Item("AddRem", e.RowIndex).ToolTipText = "Click to remove"
                    ElseIf tblResults.Item("AddRem", e.RowIndex).Value Is Cancel Then
                        tblResults.Item("AddRem", e.RowIndex).ToolTipText = "Click to add"
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    ''' <summary>
    ''' A definition ticked turns black and one unticked turns grey, while its acronym is applied:
    ''' the acronym's row lies DefCount - 1 rows above it. Code that fills the table sets aut.
    ''' </summary>
    Private Sub tblResults_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tblResults.CellValueChanged
        errorNum = 321 : userMessage = "" : errorSeverity = 3
        Try
            ' While aut is set, ticks changed by code are not recoloured here. The row check skips
            ' events raised for the header row.
            If Not aut And e.RowIndex >= 0 Then
                If tblResults.Columns(e.ColumnIndex).Name = "Sel" Then
                    ' The definition's own DefCount gives its offset from the acronym row:
                    ' DefCount 3 on row 9 means the acronym is on row 9 - 3 + 1 = 7. On the
                    ' acronym row, DefCount 1 (or 0, lifted to 1) points at the row itself.
                    If tblResults.Item("AddRem", e.RowIndex - Math.Max(strToInt(tblResults.Item("DefCount", e.RowIndex).Value), 1) + 1).Value Is Apply Then
                        ' Under Cancel nothing is recoloured, so a dropped acronym's definitions
                        ' stay grey until markAcronym keeps it again.
                        tblResults.Item("Definition", e.RowIndex).Style.ForeColor = If(tblResults.Item("Sel", e.RowIndex).Value = True, Color.Black, Color.Gray)
                    End If
                End If
            End If
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    Private Sub tblResults_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tblResults.CurrentCellDirtyStateChanged
        ' After the commit the dirty state turns false and this event fires again; the check stops
        ' that second call from committing again.
        If tblResults.IsCurrentCellDirty Then
            ' Commits a tick at once, so CellValueChanged fires on the click.
            tblResults.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub SelectAllAcronymsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem.Click, SelectAllAcronymsToolStripMenuItem2.Click, RemoveAllAcronymsToolStripMenuItem.Click, RemoveAllAcronymsToolStripMenuItem2.Click
        errorNum = 322 : userMessage = "" : errorSeverity = 3
        ' The two Select items keep every acronym; the two Remove items drop every acronym.
        Dim keep As Boolean = sender Is SelectAllAcronymsToolStripMenuItem Or sender Is SelectAllAcronymsToolStripMenuItem2
        Try
            For r As Integer = 0 To tblResults.RowCount - 1
                ' Only acronym rows hold Apply or Cancel, so definition rows are passed over.
                ' markAcronym colours each acronym together with its definitions.
                If tblResults.Item("AddRem", r).Value Is Apply Or tblResults.Item("AddRem", r).Value Is Cancel Then
                    markAcronym(r, keep)
                End If
            Next
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    ''' <summary>
    ''' Ticks or unticks every definition that has text; CellValueChanged colours each one.
    ''' </summary>
    Private Sub SelectAllDefinitionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllDefinitionsToolStripMenuItem.Click, SelectAllDefinitionsToolStripMenuItem2.Click, RemoveAllDefinitionsToolStripMenuItem.Click, RemoveAllDefinitionsToolStripMenuItem2.Click
        errorNum = 323 : userMessage = "" : errorSeverity = 3
        ' The Select items tick; the Remove items untick.
        Dim tick As Boolean = sender Is SelectAllDefinitionsToolStripMenuItem Or sender Is SelectAllDefinitionsToolStripMenuItem2
        Try
            For r As Integer = 0 To tblResults.RowCount - 1
                Application.DoEvents()
                ' A row with no definition text is left as it is, which matches CellEndEdit's rule
                ' that an empty definition stays unticked.
                If tblResults.Item("Definition", r).Value <> Nothing Then tblResults.Item("Sel", r).Value = tick
            Next
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the "Add to Database" choice of every acronym row that has the drop-down.
    ''' </summary>
    Private Sub AddToDataBaseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToDataBaseWhiteListAllToolStripMenuItem.Click, AddToDataBaseWhiteListAllToolStripMenuItem2.Click, AddToDataBaseBlackListAllToolStripMenuItem.Click, AddToDataBaseBlackListAllToolStripMenuItem2.Click, AddToDataBaseClearAllToolStripMenuItem.Click, AddToDataBaseClearAllToolStripMenuItem2.Click
        errorNum = 324 : userMessage = "" : errorSeverity = 3
        Try
            ' strTemp2 is reused here to hold the drop-down choice, not an acronym.
            If sender Is AddToDataBaseWhiteListAllToolStripMenuItem Or sender Is AddToDataBaseWhiteListAllToolStripMenuItem2 Then
                strTemp2 = "White List"
            ElseIf sender Is AddToDataBaseBlackListAllToolStripMenuItem Or sender Is AddToDataBaseBlackListAllToolStripMenuItem2 Then
                strTemp2 = "Black List"
            Else
                ' The Clear items set the drop-down to the empty choice.
                strTemp2 = ""
            End If
            For r As Integer = 0 To tblResults.RowCount - 1
                ' Only cells that are combo boxes are changed; rows whose Addtodb cell is of any
                ' other type keep their value.
                If TypeOf tblResults.Item("Addtodb", r) Is DataGridViewComboBoxCell Then tblResults.Item("Addtodb", r).Value = strTemp2
            Next
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    ' frmStart does each of these jobs from its own menu item.
    Private Sub CheckForNewVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForNewVersionToolStripMenuItem.Click
        ' frmStart is the form's default instance, so its menu item and its Click handler are
        ' reached without a reference being passed in.
        frmStart.CheckForNewVersionToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SearchTheWEBToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTheWEBToolStripMenuItem1.Click
        frmStart.SearchTheWEBToolStripMenuItem1.PerformClick()
    End Sub

    Private Sub SendFeedbackToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendFeedbackToolStripMenuItem1.Click
        ' The item names differ between the two forms: this item ends in 1, but frmStart's
        ' SendFeedbackToolStripMenuItem does not.
        frmStart.SendFeedbackToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ElreFenHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElreFenHelpToolStripMenuItem1.Click
        frmStart.ElreFenHelpToolStripMenuItem.PerformClick()
    End Sub

    Private Sub VisitWwwElreFencomToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitWwwElreFencomToolStripMenuItem1.Click
        frmStart.VisitWwwElreFencomToolStripMenuItem.PerformClick()
    End Sub

    Private Sub AboutElreFenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutElreFenToolStripMenuItem1.Click
        frmStart.AboutElreFenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.MouseLeave, ToolsToolStripMenuItem.MouseLeave, HelpToolStripMenuItem.MouseLeave, SelectAllAcronymsToolStripMenuItem.MouseLeave, SelectAllAcronymsToolStripMenuItem2.MouseLeave, RemoveAllAcronymsToolStripMenuItem.MouseLeave, RemoveAllAcronymsToolStripMenuItem2.MouseLeave, SelectAllDefinitionsToolStripMenuItem.MouseLeave, SelectAllDefinitionsToolStripMenuItem2.MouseLeave, RemoveAllDefinitionsToolStripMenuItem.MouseLeave, RemoveAllDefinitionsToolStripMenuItem2.MouseLeave, AddToDataBaseWhiteListAllToolStripMenuItem.MouseLeave, AddToDataBaseWhiteListAllToolStripMenuItem2.MouseLeave, AddToDataBaseBlackListAllToolStripMenuItem.MouseLeave, AddToDataBaseBlackListAllToolStripMenuItem2.MouseLeave, AddToDataBaseClearAllToolStripMenuItem.MouseLeave, AddToDataBaseClearAllToolStripMenuItem2.MouseLeave, CheckForNewVersionToolStripMenuItem.MouseLeave, SearchTheWEBToolStripMenuItem1.MouseLeave, SendFeedbackToolStripMenuItem1.MouseLeave
    End Sub

    Private Sub ToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles EditToolStripMenuItem.MouseMove, ToolsToolStripMenuItem.MouseMove, HelpToolStripMenuItem.MouseMove, SelectAllAcronymsToolStripMenuItem.MouseMove, SelectAllAcronymsToolStripMenuItem2.MouseMove, RemoveAllAcronymsToolStripMenuItem.MouseMove, RemoveAllAcronymsToolStripMenuItem2.MouseMove, SelectAllDefinitionsToolStripMenuItem.MouseMove, SelectAllDefinitionsToolStripMenuItem2.MouseMove, RemoveAllDefinitionsToolStripMenuItem.MouseMove, RemoveAllDefinitionsToolStripMenuItem2.MouseMove, AddToDataBaseWhiteListAllToolStripMenuItem.MouseMove, AddToDataBaseWhiteListAllToolStripMenuItem2.MouseMove, AddToDataBaseBlackListAllToolStripMenuItem.MouseMove, AddToDataBaseBlackListAllToolStripMenuItem2.MouseMove, AddToDataBaseClearAllToolStripMenuItem.MouseMove, AddToDataBaseClearAllToolStripMenuItem2.MouseMove, CheckForNewVersionToolStripMenuItem.MouseMove, SearchTheWEBToolStripMenuItem1.MouseMove, SendFeedbackToolStripMenuItem1.MouseMove
    End Sub
End Class
