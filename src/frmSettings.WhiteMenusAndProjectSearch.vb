' Handles the menu commands for the acronym grid tableWhite and the project search list
' clbProjSearch on the settings form. The grid stores each acronym as a block of adjacent rows. A
' head row holds Apply or Cancel in AddRemW, and definition rows follow it. DefCountW gives a
' row's 1-based place in its block, and the head's DefNumW gives the block size, with "0" meaning
' a single-row acronym. The bulk grid handlers set Busy, raise aut and hide the grid while they
' walk the rows, then undo all three. Project check changes go into the shared newProjects array
' and are flagged through markChanged.
#Region "Imports"

Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Resources

#End Region

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region "VariableDeclarations"

#End Region

#Region " FormEvents"

#Region "Buttons"

#Region "DocumentsA"

    ''' <summary>
    ''' Marks every definition row as selected in SelW, but turns its text black only when the head
    ''' row of its acronym is applied. Rows whose DefCountW is not above 0, such as single-row
    ''' acronyms, are left alone.
    ''' </summary>
    Private Sub SelectAllDefinitionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllDefinitionsToolStripMenuItem.Click

        ' errorNum, userMessage and errorSeverity are shared fields that treatError reads in the
        ' catch block, so each handler sets its own number before doing any work.
        errorNum = 236
        userMessage = ""
        errorSeverity = 2

        Try

            Busy = "Selecting Definitions"
            ' Hiding the grid while the loop runs avoids a repaint for every changed cell. The
            ' grid is shown again once all rows are done.
            tableWhite.Visible = False
            Dim Count As Integer = tableWhite.RowCount

            ' aut stays true only while this loop writes cell values and styles, and is set back
            ' to false right after it.
            aut = True
            For i As Integer = 0 To Count - 1
                ' DoEvents lets the window handle pending messages on every row of a long walk.
                Application.DoEvents()
                If strToInt(tableWhite.Rows(i).Cells("DefCountW").Value) > 0 Then
                    tableWhite.Rows(i).Cells("SelW").Value = True
                    ' The head of the block sits DefCountW - 1 rows above the current row. For row
                    ' 7 with DefCountW 3, the head is 7 - 3 + 1 = 5. Is compares references, so
                    ' AddRemW must hold the same Apply object, not an equal copy.
                    If tableWhite.Rows(i - strToInt(tableWhite.Rows(i).Cells("DefCountW").Value) + 1).Cells("AddRemW").Value Is Apply Then
                        tableWhite.Rows(i).Cells("DefinitionW").Style.ForeColor = Color.Black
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

    ''' <summary>
    ''' Empty hover handler shared with SelectAllDefinitionsToolStripMenuItem3.
    ''' </summary>
    Private Sub SelectAllDefinitionsToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllDefinitionsToolStripMenuItem.MouseLeave, SelectAllDefinitionsToolStripMenuItem3.MouseLeave

    End Sub

    Private Sub SelectAllDefinitionsToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelectAllDefinitionsToolStripMenuItem.MouseMove, SelectAllDefinitionsToolStripMenuItem3.MouseMove

    End Sub

    ''' <summary>
    ''' Clears SelW and greys the definition text on every row whose DefCountW is above 0, whether
    ''' or not its acronym is applied.
    ''' </summary>
    Private Sub RemoveAllDefinitionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllDefinitionsToolStripMenuItem.Click

        errorNum = 237
        userMessage = ""
        errorSeverity = 2

        Try

            Busy = "Removing Definitions"
            tableWhite.Visible = False
            Dim Count As Integer = tableWhite.RowCount

            aut = True
            For i As Integer = 0 To Count - 1
                Application.DoEvents()
                If strToInt(tableWhite.Rows(i).Cells("DefCountW").Value) > 0 Then
                    tableWhite.Rows(i).Cells("SelW").Value = False
                    tableWhite.Rows(i).Cells("DefinitionW").Style.ForeColor = Color.Gray
                End If
            Next
            aut = False
            Busy = "Free"
            tableWhite.Visible = True

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub RemoveAllDefinitionsToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllDefinitionsToolStripMenuItem.MouseLeave, RemoveAllDefinitionsToolStripMenuItem3.MouseLeave

    End Sub

    Private Sub RemoveAllDefinitionsToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RemoveAllDefinitionsToolStripMenuItem.MouseMove, RemoveAllDefinitionsToolStripMenuItem3.MouseMove

    End Sub

    ''' <summary>
    ''' Appends a new acronym at the bottom of the grid as a one-row block marked Apply, then makes
    ''' its AddRemW cell the current cell.
    ''' </summary>
    Private Sub AddNewAcronymToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem3.Click

        errorNum = 238
        userMessage = ""
        errorSeverity = 2

        Try

            ' Rows.Add runs while user rows are allowed. Turning the setting off right after
            ' removes the placeholder new row, so RowCount - 1 is the row just added.
            tableWhite.AllowUserToAddRows = True
            tableWhite.Rows.Add()
            tableWhite.AllowUserToAddRows = False
            Dim Count As Integer = tableWhite.RowCount
            tableWhite.Rows(Count - 1).Cells("AddRemW").Value = Apply
            ' WhiteNum counts added acronyms, and its parity picks the back color. Going from 4 to
            ' 5 gives Lavender, and from 5 to 6 gives White.
            ' AddNewDefinitionToolStripMenuItem1_Click finds the end of a block where this color
            ' changes.
            WhiteNum += 1
            EvOdd = WhiteNum Mod 2
            If EvOdd = 0 Then
                col = Color.White
            Else
                col = Color.Lavender
            End If
            Dim i As Int16
            ' Only the first seven columns, indexes 0 to 6, receive the block color.
            For i = 0 To 6
                Application.DoEvents()
                tableWhite.Rows(Count - 1).Cells(i).Style.BackColor = col
            Next i
            ' "0" in both counters marks an acronym with no extra definition rows. The definition
            ' select and remove handlers skip such a row because its DefCountW is not above 0.
            tableWhite.Rows(Count - 1).Cells("DefCountW").Value = "0"
            tableWhite.Rows(Count - 1).Cells("DefNumW").Value = "0"
            tableWhite.CurrentCell = tableWhite.Rows(Count - 1).Cells("AddRemW")

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub AddNewAcronymToolStripMenuItem3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem3.MouseLeave, AddNewAcronymToolStripMenuItem4.MouseLeave

    End Sub

    Private Sub AddNewAcronymToolStripMenuItem3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewAcronymToolStripMenuItem3.MouseMove, AddNewAcronymToolStripMenuItem4.MouseMove
    End Sub

    ''' <summary>
    ''' Adds one definition row at the end of the current row's block and updates the counters on
    ''' that block's head. The new row takes the block color, shows Blank in AddRemW and has a
    ''' read-only AcronymW cell.
    ''' </summary>
    Private Sub AddNewDefinitionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewDefinitionToolStripMenuItem1.Click

        errorNum = 239
        userMessage = ""
        errorSeverity = 2

        Try

            tableWhite.AllowUserToAddRows = False
            ' A current row and current cell are needed. Without them the property access throws,
            ' and treatError receives errorNum 239.
            Dim Num As Integer = tableWhite.CurrentRow.Index
            Dim StartClr As Color = tableWhite.CurrentCell.Style.BackColor
            Dim NewClr As Color
            Dim Count As Integer = tableWhite.RowCount
            Dim Loc As Integer

            ' Looks below the current row for the end of the group. Reaching the grid's end means
            ' append. Otherwise the new row is inserted at the first row whose
            ' AddRemW color differs from the current cell's, ahead of the next acronym.
            For i As Integer = 1 To Count - Num
                Application.DoEvents()
                ' Example: Count 10 and Num 4, where rows 5 and 6 share the start color but row 7
                ' does not. At i = 3, Loc becomes 7 and the row is inserted there. If rows 5 to 9
                ' all match, i = 6 reaches Count, so Loc = 10 and the row is appended.
                If Num + i = Count Then
                    Loc = Count
                    tableWhite.Rows.Add()
                    Exit For
                Else
                    NewClr = tableWhite.Rows(Num + i).Cells("AddRemW").Style.BackColor
                    If NewClr <> StartClr Then
                        Loc = Num + i
                        tableWhite.Rows.Insert(Loc)
                        Exit For
                    End If
                End If
            Next i
            ' Colors the new row with the block's start color so later scans treat it as part of
            ' this block.
            For i As Int16 = 0 To 6
                Application.DoEvents()
                tableWhite.Rows(Loc).Cells(i).Style.BackColor = StartClr
            Next i
            ' Blank in AddRemW means the upward search below passes over this row. Only Apply or
            ' Cancel mark a head.
            tableWhite.Rows(Loc).Cells("AddRemW").Value = Blank
            tableWhite.Rows(Loc).Cells("AcronymW").ReadOnly = True
            ' Walks upward from the current row to find the head, checking at most DefMax rows,
            ' from Num down to Num - DefMax + 1. The insert happened below Num, so rows Num and
            ' above keep their indexes. If no head is found in that range, no counter changes.
            Dim x As Integer = Num
            Do
                errorNum = 240
                If x = Num - DefMax Then
                    Exit Do
                End If
                If tableWhite.Rows(x).Cells("AddRemW").Value Is Apply Or tableWhite.Rows(x).Cells("AddRemW").Value Is Cancel Then
                    ' Worked numbers: a head at DefNumW "0" becomes DefNumW 2 (its own row and the
                    ' new one) and DefCountW 1, and the new row gets DefCountW 2. A head at DefNumW
                    ' 2 becomes 3, and the new row gets 3.
                    If tableWhite.Rows(x).Cells("DefNumW").Value = "0" Then
                        tableWhite.Rows(x).Cells("DefNumW").Value = "2"
                        tableWhite.Rows(x).Cells("DefCountW").Value = "1"
                        tableWhite.Rows(Loc).Cells("DefCountW").Value = "2"
                        Exit Do
                    Else
                        tableWhite.Rows(x).Cells("DefNumW").Value = CStr(strToInt(tableWhite.Rows(x).Cells("DefNumW").Value) + 1)
                        ' The new row's DefCountW equals the new block size because the color scan
                        ' placed it as the last row of the block.
                        tableWhite.Rows(Loc).Cells("DefCountW").Value = tableWhite.Rows(x).Cells("DefNumW").Value
                        Exit Do
                    End If
                End If
                x -= 1
            Loop

            ' errorNum is raised stage by stage, so treatError can tell the head search apart from
            ' the final cell move.
            errorNum = 241
            tableWhite.CurrentCell = tableWhite.Rows(Loc).Cells("DefinitionW")
            tableWhite.AllowUserToAddRows = False

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub AddNewDefinitionToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewDefinitionToolStripMenuItem1.MouseLeave, AddNewDefinitionToolStripMenuItem2.MouseLeave

    End Sub

    Private Sub AddNewDefinitionToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewDefinitionToolStripMenuItem1.MouseMove, AddNewDefinitionToolStripMenuItem2.MouseMove

    End Sub

    ''' <summary>
    ''' Re-applies every cancelled acronym. Its head changes from Cancel to Apply, its acronym text
    ''' turns black, and each definition row in the block turns black or gray according to that
    ''' row's own SelW.
    ''' </summary>
    Private Sub SelectAllAcronymsToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem3.Click

        errorNum = 242
        userMessage = ""
        errorSeverity = 2

        Try

            Busy = "Selecting Acronyms"
            tableWhite.Visible = False
            Dim Count As Integer = tableWhite.RowCount

            aut = True
            For i As Integer = 0 To Count - 1
                ' Only heads holding Cancel change. Heads already holding Apply, and definition
                ' rows holding Blank, fail the reference test.
                If tableWhite.Rows(i).Cells("AddRemW").Value Is Cancel Then
                    tableWhite.Rows(i).Cells("AddRemW").Value = Apply
                    tableWhite.Rows(i).Cells("AcronymW").Style.ForeColor = Color.Black
                    If tableWhite.Rows(i).Cells("SelW").Value = True Then
                        tableWhite.Rows(i).Cells("DefinitionW").Style.ForeColor = Color.Black
                    ElseIf tableWhite.Rows(i).Cells("SelW").Value = False Then
                        tableWhite.Rows(i).Cells("DefinitionW").Style.ForeColor = Color.Gray
                    End If
                    ' Definition rows follow the head. DefNumW 3 at row 5 covers rows 6 and 7,
                    ' with j = 1 and 2. A DefNumW of "0" or "1" means the head has no following
                    ' rows.
                    If strToInt(tableWhite.Rows(i).Cells("DefNumW").Value) > 1 Then
                        For j As Integer = 1 To strToInt(tableWhite.Rows(i).Cells("DefNumW").Value) - 1
                            Application.DoEvents()
                            If tableWhite.Rows(i + j).Cells("SelW").Value = True Then
                                tableWhite.Rows(i + j).Cells("DefinitionW").Style.ForeColor = Color.Black
                            ElseIf tableWhite.Rows(i + j).Cells("SelW").Value = False Then
                                tableWhite.Rows(i + j).Cells("DefinitionW").Style.ForeColor = Color.Gray
                            End If
                        Next j
                    End If
                End If
            Next i
            aut = False
            Busy = "Free"
            tableWhite.Visible = True

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub SelectAllAcronymsToolStripMenuItem3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllAcronymsToolStripMenuItem3.MouseLeave, SelectAllAcronymsToolStripMenuItem4.MouseLeave

    End Sub

    Private Sub SelectAllAcronymsToolStripMenuItem3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelectAllAcronymsToolStripMenuItem3.MouseMove, SelectAllAcronymsToolStripMenuItem4.MouseMove

    End Sub

    ''' <summary>
    ''' Cancels every applied acronym: the head changes from Apply to Cancel, and its acronym text
    ''' and every definition in the block turn gray. SelW values are kept, so a later select-all can
    ''' restore each row's color.
    ''' </summary>
    Private Sub RemoveAllAcronymsToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem3.Click

        errorNum = 243
        userMessage = ""
        errorSeverity = 2

        Try

            Busy = "Removing Acronyms"
            tableWhite.Visible = False
            Dim Count As Integer = tableWhite.RowCount

            aut = True
            For i As Integer = 0 To Count - 1
                If tableWhite.Rows(i).Cells("AddRemW").Value Is Apply Then
                    tableWhite.Rows(i).Cells("AddRemW").Value = Cancel
                    tableWhite.Rows(i).Cells("AcronymW").Style.ForeColor = Color.Gray
                    tableWhite.Rows(i).Cells("DefinitionW").Style.ForeColor = Color.Gray
                    ' Same block walk as in the select handler. For a head at row i, rows i + 1 to
                    ' i + DefNumW - 1 are greyed.
                    If strToInt(tableWhite.Rows(i).Cells("DefNumW").Value) > 1 Then
                        For j As Integer = 1 To strToInt(tableWhite.Rows(i).Cells("DefNumW").Value) - 1
                            Application.DoEvents()
                            tableWhite.Rows(i + j).Cells("DefinitionW").Style.ForeColor = Color.Gray
                        Next j
                    End If
                End If
            Next i
            aut = False
            Busy = "Free"
            tableWhite.Visible = True

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub RemoveAllAcronymsToolStripMenuItem3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllAcronymsToolStripMenuItem3.MouseLeave, RemoveAllAcronymsToolStripMenuItem4.MouseLeave

    End Sub

    Private Sub RemoveAllAcronymsToolStripMenuItem3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RemoveAllAcronymsToolStripMenuItem3.MouseMove, RemoveAllAcronymsToolStripMenuItem4.MouseMove

    End Sub

    ''' <summary>
    ''' Same steps as SelectAllDefinitionsToolStripMenuItem_Click, but wired to another menu item
    ''' and reporting errorNum 244.
    ''' </summary>
    Private Sub SelectAllDefinitionsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllDefinitionsToolStripMenuItem1.Click

        errorNum = 244
        userMessage = ""
        errorSeverity = 2

        Try

            Busy = "Selecting Definitions"
            tableWhite.Visible = False
            Dim Count As Integer = tableWhite.RowCount

            aut = True
            For i As Integer = 0 To Count - 1
                Application.DoEvents()
                If strToInt(tableWhite.Rows(i).Cells("DefCountW").Value) > 0 Then
                    tableWhite.Rows(i).Cells("SelW").Value = True
                    ' The head is found by the same offset, for example row 9 with DefCountW 2
                    ' gives head row 8, and black is applied only when that head holds Apply.
                    If tableWhite.Rows(i - strToInt(tableWhite.Rows(i).Cells("DefCountW").Value) + 1).Cells("AddRemW").Value Is Apply Then
                        tableWhite.Rows(i).Cells("DefinitionW").Style.ForeColor = Color.Black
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

    Private Sub SelectAllDefinitionsToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllDefinitionsToolStripMenuItem1.MouseLeave, SelectAllDefinitionsToolStripMenuItem2.MouseLeave

    End Sub

    Private Sub SelectAllDefinitionsToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelectAllDefinitionsToolStripMenuItem1.MouseMove, SelectAllDefinitionsToolStripMenuItem2.MouseMove

    End Sub

    ''' <summary>
    ''' Same steps as RemoveAllDefinitionsToolStripMenuItem_Click, but wired to another menu item
    ''' and reporting errorNum 245.
    ''' </summary>
    Private Sub RemoveAllDefinitionsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveAllDefinitionsToolStripMenuItem1.Click

        errorNum = 245
        userMessage = ""
        errorSeverity = 2

        Try

            Busy = "Removing Definitions"
            tableWhite.Visible = False
            Dim Count As Integer = tableWhite.RowCount

            aut = True
            For i As Integer = 0 To Count - 1
                Application.DoEvents()
                If strToInt(tableWhite.Rows(i).Cells("DefCountW").Value) > 0 Then
                    tableWhite.Rows(i).Cells("SelW").Value = False
                    tableWhite.Rows(i).Cells("DefinitionW").Style.ForeColor = Color.Gray
                End If
            Next
            aut = False
            Busy = "Free"
            tableWhite.Visible = True

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub RemoveAllDefinitionsToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveAllDefinitionsToolStripMenuItem1.MouseLeave, RemoveAllDefinitionsToolStripMenuItem2.MouseLeave

    End Sub

    Private Sub RemoveAllDefinitionsToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RemoveAllDefinitionsToolStripMenuItem1.MouseMove, RemoveAllDefinitionsToolStripMenuItem2.MouseMove

    End Sub

#End Region

#Region "Projects"

    ''' <summary>
    ''' When Lite is true, frmBuyPRO opens instead of frmAddRemProj. Both open modeless through
    ''' Show, so this handler returns at once.
    ''' </summary>
    Private Sub btnAddRemProj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddRemProj.Click

        If Lite = True Then
            frmBuyPRO.Show()
        Else
            frmAddRemProj.Show()
        End If

    End Sub

#End Region

#End Region

#Region "CheckBoxes"

#Region "Projects"

    ''' <summary>
    ''' Records a project's new check state. ItemCheck fires before the list applies the change, so
    ''' the state comes from e.NewValue, not from the list. While Loading is true, nothing is
    ''' recorded and markChanged is not called.
    ''' </summary>
    Private Sub clbProjSearch_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clbProjSearch.ItemCheck

        errorNum = 246
        userMessage = ""
        errorSeverity = 2

        If Loading = True Then
            Exit Sub
        End If

        Dim s As String
        errorNum = 621
        ' Any new value other than Checked, including Indeterminate, is stored as "0".
        If e.NewValue = CheckState.Checked Then
            errorNum = 622
            s = "1"
            errorNum = 623
        Else
            errorNum = 624
            s = "0"
            errorNum = 625
        End If
        Try
            errorNum = 626
            ' Splits the item text at " (Built-in" into the shared TempArray1, so whatever reads
            ' that field next sees these pieces.
            TempArray1 = Split(clbProjSearch.Items.Item(e.Index), " (Built-in")
            errorNum = 627
            ' For the item's index, row 0 of newProjects is set to "1" and row 1 holds the new
            ' state. The index must lie within the second dimension of newProjects, or the catch
            ' block reports errorNum 627.
            newProjects(0, e.Index) = "1"
            newProjects(1, e.Index) = s
            errorNum = 631
            markChanged()
            errorNum = 632
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    ''' <summary>
    ''' Checks every project in the list. Each SetItemChecked call that changes an item goes through
    ''' clbProjSearch_ItemCheck, which records that item, and markChanged then runs once more after
    ''' the loop.
    ''' </summary>
    Private Sub CheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllToolStripMenuItem.Click

        errorNum = 247
        userMessage = ""
        errorSeverity = 2

        Try
            For i As Int16 = 0 To clbProjSearch.Items.Count - 1
                clbProjSearch.SetItemChecked(i, True)
            Next

            markChanged()
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub CheckAllToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckAllToolStripMenuItem.MouseLeave

    End Sub

    Private Sub CheckAllToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckAllToolStripMenuItem.MouseMove

    End Sub

    ''' <summary>
    ''' Unchecks every project in the list. Items that change pass through clbProjSearch_ItemCheck
    ''' and are stored as "0" in newProjects before markChanged is called once more.
    ''' </summary>
    Private Sub UncheckAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UncheckAllToolStripMenuItem.Click

        errorNum = 248
        userMessage = ""
        errorSeverity = 2

        Try
            For i As Int16 = 0 To clbProjSearch.Items.Count - 1
                clbProjSearch.SetItemChecked(i, False)
            Next
            markChanged()
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

    End Sub

    Private Sub UncheckAllToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles UncheckAllToolStripMenuItem.MouseLeave

    End Sub

    Private Sub UncheckAllToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UncheckAllToolStripMenuItem.MouseMove

    End Sub

#End Region

#End Region

#End Region

End Class
