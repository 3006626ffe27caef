' Fills the search-results grid when the form loads. It merges the per-block acronym entries in
' AcrArray into AcrArraySummary, sorts them by acronym ignoring case, and then writes one grid row
' per definition, or a single row for an acronym with none. The merge counts the rows needed from
' each entry's definition count, and the fill loop advances by the same rule, so the grid is sized
' before any cell is written. Each stage first sets errorNum, userMessage and errorSeverity, so
' the single Catch tells treatError which stage failed. The Trial and Lite flags decide which menu
' items show and whether the list and project dropdowns are offered. The handler ends by adding
' recent-file menu entries and setting Loaded.
Partial Public Class frmResults
    Inherits System.Windows.Forms.Form

    'Purpose: initializes and loads the results table

    Private Sub frmResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These three values are reassigned before each later stage, so the Catch at the end
        ' reports the code and severity of the stage that actually failed, not this first one.
        errorNum = 302
        userMessage = "Failed to load results table"
        errorSeverity = 1 '1-LEVEL 1-NOTIFY&CONTINUE 2-NOTIFY&QUIT 3-NOTIFY&FORCEQUIT 4-QUIT 5-FORCEQUIT 6-PROMPT&CHOICE
        Try
            ' BeforAfter holds one whole column of AcrArraySummary, indices 0 to 2*DefMax+10,
            ' while the sort shifts other columns. Xidx first counts the grid rows needed and is
            ' later reused as a project index.
            Dim Aidx As Integer, AcrIdx As Integer, Zidx As Integer, Xidx As Integer, Uidx As Integer, Vidx As Integer, DocNameLength As Integer, BeforAfter(2 * DefMax + 10) As String
            Dim i As Integer, DocNameStart As String, DocNameEnd As String, k As Short, IsBuiltIn As Boolean
            Dim AddToDbCell As DataGridViewComboBoxCell, AddToProjCell As DataGridViewComboBoxCell, Idx0 As Integer, Idx1 As Short, Idx2 As Short
            'defaults (normally this is not necessary, but in case something wrong happens after an update)...
            Busy = "Free" : aut = True
            ' Trial relabels the PRO item as Register and hides deactivation. A non-trial Lite
            ' build keeps the menus as designed. Any other build is titled PRO and hides the PRO
            ' item.
            If Trial = True Then
                PROToolStripMenuItem1.Text = "Register"
                DeactivateSWToolStripMenuItem1.Enabled = False
                DeactivateSWToolStripMenuItem1.Visible = False
            Else
                If Lite = True Then
                Else
                    AppTitle = "ElreFen PRO"
                    PROToolStripMenuItem1.Enabled = False
                    PROToolStripMenuItem1.Visible = False
                End If
            End If
            tblResults.Columns("DefNum").Visible = False
            tblResults.Columns("DefCount").Visible = False
            tblResults.Columns("Acronym").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tblResults.Columns("Definition").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tblResults.Columns("Source").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tblResults.Columns("Addtodb").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tblResults.Columns("Addtoproj").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            tblResults.Rows.Clear() : curs = 0 '...RowCount=0
            Xidx = 0 '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'PREPARE RESULTS...
            AcrNum = 0 : errorNum = 303
            ' AcrArray is read in blocks of 100 columns. Row 1 of a block's first column holds the
            ' block's entry count, and the entries sit in columns 100*Aidx+1 onward, one column
            ' each.
            For Aidx = 0 To SearchLimit
                Application.DoEvents()
                ' Reading beyond the array's bounds throws, which ends the scan at the first
                ' missing block even if SearchLimit has not been reached.
                Try : testVar = AcrArray(1, (100 * Aidx) + 1) : Catch ex As Exception : Exit For : End Try 'is to find if the array is used
                If strToInt(AcrArray(1, (100 * Aidx) + 1)) > 0 Then
                    ' An upper bound of 0 means column 0 is either a real entry or unused. If it
                    ' is used, the array grows by count and copies start at column 1 (AcrIdx=0).
                    ' If it is unused, the new bound is count-1 and copies start at column 0
                    ' (AcrIdx=-1). For example, an empty summary with count 3 fills columns 0 to
                    ' 2. Otherwise new entries go after column AcrIdx. ReDim Preserve can only
                    ' grow the last dimension, which is why entries are columns.
                    AcrIdx = AcrArraySummary.GetUpperBound(1) : If AcrIdx = 0 Then
                        If AcrArraySummary(0, 0) <> Nothing Then
                            ReDim Preserve AcrArraySummary(2 * DefMax + 10, strToInt(AcrArray(1, (100 * Aidx) + 1))) : AcrIdx = 0
                        Else
                            ReDim Preserve AcrArraySummary(2 * DefMax + 10, strToInt(AcrArray(1, (100 * Aidx) + 1)) - 1) : AcrIdx = -1
                        End If
                    Else : ReDim Preserve AcrArraySummary(2 * DefMax + 10, AcrIdx + strToInt(AcrArray(1, (100 * Aidx) + 1)))
                    End If
                    For Zidx = 1 To strToInt(AcrArray(1, (100 * Aidx) + 1))
                        Application.DoEvents()
                        For Uidx = 0 To (2 * DefMax + 10)
                            Application.DoEvents()
                            AcrArraySummary(Uidx, AcrIdx + Zidx) = AcrArray(Uidx, (100 * Aidx) + Zidx)
                        Next Uidx
                        ' Row 3 is the entry's definition count. Each definition needs its own
                        ' grid row, and an entry with none still needs one row. For example,
                        ' entries with 2, 0 and 1 definitions add 4 rows.
                        If strToInt(AcrArray(3, (100 * Aidx) + Zidx)) > 0 Then
                            Xidx = Xidx + strToInt(AcrArray(3, (100 * Aidx) + Zidx))
                        Else : Xidx = Xidx + 1
                        End If
                    Next Zidx
                End If
            Next Aidx
            'ORDER THE RESULTS...
            errorNum = 304
            ' An insertion sort on row 0 (the acronym), compared in upper case, moves whole
            ' columns. Column 0 starts as the sorted part.
            For Vidx = 1 To AcrArraySummary.GetUpperBound(1)
                Application.DoEvents()
                For Zidx = 0 To (2 * DefMax + 10)
                    Application.DoEvents()
                    BeforAfter(Zidx) = AcrArraySummary(Zidx, Vidx)
                Next Zidx
                Idx0 = Vidx - 1
                ' The loop never compares column 0, so the If below decides whether the key goes
                ' before or after it.
                While Idx0 > 0 And UCase(AcrArraySummary(0, Idx0)) > UCase(BeforAfter(0))
                    Application.DoEvents()
                    For Zidx = 0 To (2 * DefMax + 10)
                        Application.DoEvents()
                        AcrArraySummary(Zidx, Idx0 + 1) = AcrArraySummary(Zidx, Idx0)
                    Next Zidx
                    Idx0 -= 1
                End While
                ' Trace with CPU, abc, BUS. Key ABC: CPU is greater, so it moves to 1 and ABC goes
                ' to 0. Key BUS: CPU shifts to 2 and the loop stops at 0. ABC is not greater, so
                ' BUS goes to 1, giving ABC, BUS, CPU.
                If UCase(AcrArraySummary(0, Idx0)) > UCase(BeforAfter(0)) Then
                    For Zidx = 0 To (2 * DefMax + 10)
                        Application.DoEvents()
                        AcrArraySummary(Zidx, Idx0 + 1) = AcrArraySummary(Zidx, Idx0)
                    Next Zidx
                    For Zidx = 0 To (2 * DefMax + 10)
                        Application.DoEvents()
                        AcrArraySummary(Zidx, Idx0) = BeforAfter(Zidx)
                    Next Zidx
                Else
                    For Zidx = 0 To (2 * DefMax + 10)
                        Application.DoEvents()
                        AcrArraySummary(Zidx, Idx0 + 1) = BeforAfter(Zidx)
                    Next Zidx
                End If
            Next Vidx
            ' POPULATE THE RESULTS TABLE...
            tblResults.RowHeadersVisible = False
            ' Rows are created up front. The fill loop writes into them by index, so Idx0 must end
            ' exactly at Xidx.
            For i = 1 To Xidx : tblResults.Rows.Add() : Next i
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'USER INFORMATION ABOUT THE ACRONYMS
            errorNum = 305 : userMessage = "" : errorSeverity = 3 '1-LEVEL 1-NOTIFY&CONTINUE 2-NOTIFY&QUIT 3-NOTIFY&FORCEQUIT 4-QUIT 5-FORCEQUIT 6-PROMPT&CHOICE
            'DOC INFO...
            DocNameLength = Len(doc)
            ' A long name keeps its first 14 and last 6 characters around five dots, 25 characters
            ' in all. For example, a 30-character name loses 10 characters from its middle. The
            ' shortened value replaces doc itself.
            If DocNameLength > 25 Then
                DocNameStart = Strings.Left(doc, 14)
                DocNameEnd = Strings.Right(doc, 6)
                doc = DocNameStart & "....." & DocNameEnd
            End If
            lblDoc.Text = doc
            ' Either condition shows zero acronyms and hides the definition summary label.
            If WordsNum < 0 Or Acr = 0 Then                    'WordNum=-1 when no free words were found
                lblAcr.Text = "0 acronyms found" : lblDef.Visible = False
            Else
                lblAcr.Text = Acr & " acronyms found"
                lblDef.Text = Match & " matches for " & AcrMatch & " acronyms were found"
            End If
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'POPULATE THE RESULTS TABLE WITH ACRONYMS & DEFINITIONS & ActionFlag & adds a dropdown combo box to "AddDB" cell
            errorNum = 306 : userMessage = "Failed to load results table" : errorSeverity = 1
            ' i walks the summary columns and Idx0 walks grid rows. Each acronym takes a group of
            ' consecutive rows, and only the group's first row shows the acronym.
            Idx0 = 0 : i = 0
            For i = 0 To AcrArraySummary.GetUpperBound(1)
                Application.DoEvents()
                tblResults.Item("Acronym", Idx0).Value = AcrArraySummary(0, i) : tblResults.Item("Acronym", Idx0).ToolTipText = "Click to edit"
                tblResults.Item("DefCount", Idx0).Value = "1" : tblResults.Item("DefNum", Idx0).Value = "0"
                ' AcrNum counts acronyms, not rows, and its parity sets the group colour further
                ' down. The first acronym is odd, so it gets Lavender.
                AcrNum = AcrNum + 1
                tblResults.Item("AddRem", Idx0).Value = Apply 'populate the Apply field
                tblResults.Item("Find", Idx0).Value = Search 'populate the Find field
                tblResults.Item("Find", Idx0).ToolTipText = "Click to find the first instance of Acronym in the document"
                tblResults.Item("SearchWeb", Idx0).Value = Search1 'populate the SearchWeb field
                tblResults.Item("SearchWeb", Idx0).ToolTipText = "Click to find the definition on the WEB"
                ' New combo cells are built for every acronym, so no row shares a dropdown
                ' instance with another.
                errorNum = 307 : AddToDbCell = New DataGridViewComboBoxCell : AddToProjCell = New DataGridViewComboBoxCell
                If Lite = False Then                 'PRO loaded
                    With AddToDbCell
                        .Items.Add("White List") : .Items.Add("Black List") : .Items.Add("")
                    End With
                    tblResults.Item("Addtodb", Idx0) = AddToDbCell  'provide the dropdown combo box to the "Add to db." cell
                    With AddToProjCell
                        For Xidx = 0 To NumOfProj - 1
                            Application.DoEvents()
                            ' Only named projects flagged "1" are offered, and any whose name
                            ' appears in column 0 of BuiltInProjects is skipped. An empty item is
                            ' added last, as in the list dropdown.
                            If Projects(0, Xidx) <> Nothing And Projects(1, Xidx) = "1" Then
                                IsBuiltIn = False
                                For Aidx = 0 To BuiltInProjects.GetUpperBound(0)
                                    Application.DoEvents()
                                    If Projects(0, Xidx) = BuiltInProjects(Aidx, 0) Then
                                        IsBuiltIn = True : Exit For
                                    End If
                                Next
                                If IsBuiltIn = False Then .Items.Add(Projects(0, Xidx))
                            End If
                        Next Xidx : .Items.Add("")
                    End With
                Else
                    tblResults.Item("Addtodb", Idx0).ReadOnly = True
                End If
                errorNum = 308 'WORD LISTED...
                ' The project dropdown is attached only to acronyms that have at least one
                ' definition and only outside Lite.
                If strToInt(AcrArraySummary(3, i)) > 0 Then 'Total number of Defs equal to Add=definions/acronym
                    If Lite = False Then
                        tblResults.Item("Addtoproj", Idx0).ReadOnly = False
                        tblResults.Item("Addtoproj", Idx0) = AddToProjCell 'provide the dropdown combo box to the "Add to proj." cell
                    End If
                    tblResults.Item("DefNum", Idx0).Value = AcrArraySummary(3, i)
                    errorNum = 309
                    ' The count is compared as the string "1". Any other value with a positive
                    ' integer value takes the multi-definition branch.
                    If AcrArraySummary(3, i) = "1" Then 'first def. AcrArraySummary(3, i)= 1 -> 1 def found
                        errorNum = 806 : EvOdd = AcrNum Mod 2 : If EvOdd = 0 Then col = Color.White Else col = Color.Lavender
                        For k = 0 To 10
                            Application.DoEvents()
                            tblResults.Rows(Idx0).Cells(k).Style.BackColor = col 'alternate colors
                        Next k
                        strTemp2 = AcrArraySummary(11, i)
                        ' If the regex replacement throws, the raw definition text is kept.
                        Try : strTemp2 = rgxExp.Replace(strTemp2, ",") : Catch ex As Exception : End Try
                        tblResults.Item("Definition", Idx0).Value = strTemp2
                        errorNum = 310
                        tblResults.Item("Source", Idx0).Value = AcrArraySummary(DefMax + 11, i)
                        ' Definitions whose source is "Document" start unselected and gray. All
                        ' others start selected and black.
                        If AcrArraySummary((DefMax + 11), i) = "Document" Then
                            tblResults.Item("Sel", Idx0).Value = False : tblResults.Item("Definition", Idx0).Style.ForeColor = Color.Gray
                        Else : tblResults.Item("Sel", Idx0).Value = True : tblResults.Item("Definition", Idx0).Style.ForeColor = Color.Black
                        End If
                        tblResults.Item("Definition", Idx0).ToolTipText = "Click to edit"
                        tblResults.Item("DefNum", Idx0).Value = "1"
                        Idx0 += 1
                    Else
                        errorNum = 807 : EvOdd = AcrNum Mod 2 : If EvOdd = 0 Then col = Color.White Else col = Color.Lavender
                        ' Every row of the group is coloured, using the DefNum value just written.
                        ' For example, 3 definitions colour rows Idx0 to Idx0+2.
                        For Idx2 = Idx0 To Idx0 + strToInt(tblResults.Item("DefNum", Idx0).Value) - 1
                            Application.DoEvents()
                            For k = 0 To 10
                                Application.DoEvents()
                                tblResults.Rows(Idx2).Cells(k).Style.BackColor = col 'alternate colors
                            Next k
                        Next Idx2
                        ' This loop writes every definition but the last. Definition n comes from
                        ' row 10+n and its source from row DefMax+10+n.
                        For Idx1 = 1 To strToInt(AcrArraySummary(3, i)) - 1
                            Application.DoEvents() 'defs>1...
                            strTemp2 = AcrArraySummary(10 + Idx1, i)
                            Try : strTemp2 = rgxExp.Replace(strTemp2, ",") : Catch ex As Exception : End Try
                            tblResults.Item("Definition", Idx0).Value = strTemp2
                            errorNum = 808
                            tblResults.Item("Source", Idx0).Value = AcrArraySummary(DefMax + 10 + Idx1, i)
                            If AcrArraySummary((DefMax + 10 + Idx1), i) = "Document" Then
                                tblResults.Item("Sel", Idx0).Value = False : tblResults.Item("Definition", Idx0).Style.ForeColor = Color.Gray
                            Else : tblResults.Item("Sel", Idx0).Value = True : tblResults.Item("Definition", Idx0).Style.ForeColor = Color.Black
                            End If
                            errorNum = 311
                            tblResults.Item("Definition", Idx0).ToolTipText = "Click to edit"
                            ' Rows after a group's first row are continuation rows, so their
                            ' acronym, list and project cells cannot be edited.
                            If Idx1 > 1 Then 'if Idx1=1 -> first def was done far above
                                tblResults.Item("Acronym", Idx0).ReadOnly = True
                                tblResults.Item("Addtodb", Idx0).ReadOnly = True : tblResults.Item("Addtoproj", Idx0).ReadOnly = True
                            End If
                            ' A fresh row's DefCount is empty and so does not equal "1".
                            ' Continuation rows get their 1-based position, while the first row
                            ' keeps the "1" set earlier.
                            If tblResults.Item("DefCount", Idx0).Value = "1" Then
                            Else : tblResults.Item("DefCount", Idx0).Value = CStr(Idx1)
                            End If
                            Idx0 += 1
                        Next Idx1
                        ' After the For loop, Idx1 equals the definition count, so this writes the
                        ' last definition. For example, with 3 definitions the rows use rows 11,
                        ' 12 and 13 and get DefCount 1, 2 and 3.
                        strTemp2 = AcrArraySummary(10 + Idx1, i)
                        Try : strTemp2 = rgxExp.Replace(strTemp2, ",") : Catch ex As Exception : End Try
                        tblResults.Item("Definition", Idx0).Value = strTemp2
                        errorNum = 312
                        tblResults.Item("Source", Idx0).Value = AcrArraySummary(DefMax + 10 + Idx1, i)
                        If AcrArraySummary((DefMax + 10 + Idx1), i) = "Document" Then
                            tblResults.Item("Sel", Idx0).Value = False : tblResults.Item("Definition", Idx0).Style.ForeColor = Color.Gray
                        Else : tblResults.Item("Sel", Idx0).Value = True : tblResults.Item("Definition", Idx0).Style.ForeColor = Color.Black
                        End If
                        tblResults.Item("Definition", Idx0).ToolTipText = "Click to edit"
                        tblResults.Item("Acronym", Idx0).ReadOnly = True
                        tblResults.Item("Addtodb", Idx0).ReadOnly = True : tblResults.Item("Addtoproj", Idx0).ReadOnly = True
                        If tblResults.Item("DefCount", Idx0).Value = "1" Then
                        Else : tblResults.Item("DefCount", Idx0).Value = CStr(Idx1)
                        End If
                        Idx0 += 1
                    End If
                Else 'no defs
                    ' An acronym with no definitions still takes one row, with DefCount "0" and
                    ' DefNum left at "0".
                    errorNum = 313 : EvOdd = AcrNum Mod 2 : If EvOdd = 0 Then col = Color.White Else col = Color.Lavender
                    For k = 0 To 10
                        Application.DoEvents()
                        tblResults.Rows(Idx0).Cells(k).Style.BackColor = col 'alternate colors
                    Next k
                    tblResults.Item("DefCount", Idx0).Value = "0"
                    tblResults.Item("Definition", Idx0).ToolTipText = "Click to edit"
                    Idx0 += 1
                End If
            Next i
            '########################################################################################################
            tblResults.Columns.Item("Source").ReadOnly = True : tblResults.AllowUserToAddRows = False
            errorNum = 314 : userMessage = "" : errorSeverity = 3 '1-LEVEL 1-NOTIFY&CONTINUE 2-NOTIFY&QUIT 3-NOTIFY&FORCEQUIT 4-QUIT 5-FORCEQUIT 6-PROMPT&CHOICE
            tblResults.Columns.Item("Acronym").Width = 84 : tblResults.Columns.Item("Definition").Width = 205
            tblResults.Columns.Item("Source").Width = 115 : tblResults.Columns.Item("Addtodb").Width = 90 : tblResults.Columns.Item("Addtoproj").Width = 90
            Try
                ' The grid's second child control is taken as its vertical scrollbar. If the cast
                ' or lookup fails, the exception is swallowed and vsbWidth keeps its previous
                ' value.
                Dim vsb As VScrollBar = tblResults.Controls(1)
                If vsb.Visible = False Then
                    ' Without a scrollbar, Acronym gets 103, which is 84 plus the 19 allowed for
                    ' the bar.
                    tblResults.Columns.Item("Acronym").Width = 103 : vsbWidth = 2
                Else : vsbWidth = 19
                End If
            Catch
            End Try
            'LOAD RECENT PROJECTS
            errorNum = 315

            ' The separator is added only when MRU(0) exists. Entries 1 to 3 are still added on
            ' their own when it does not.
            If MRU(0) <> Nothing Then MRU0.Text = MRU(0).ToString : FileToolStripMenuItem.DropDownItems.Add(separator) : FileToolStripMenuItem.DropDownItems.Add(MRU0)
            If MRU(1) <> Nothing Then MRU1.Text = MRU(1).ToString : FileToolStripMenuItem.DropDownItems.Add(MRU1)
            If MRU(2) <> Nothing Then MRU2.Text = MRU(2).ToString : FileToolStripMenuItem.DropDownItems.Add(MRU2)
            If MRU(3) <> Nothing Then MRU3.Text = MRU(3).ToString : FileToolStripMenuItem.DropDownItems.Add(MRU3)
            Me.Text = AppTitle & " - Search Results"
            PROToolStripMenuItem1.Enabled = False : PROToolStripMenuItem1.Visible = False
            ' These are reached only if no stage threw, because an exception jumps straight to the
            ' Catch and leaves Loaded unset.
            Loaded = True : aut = False
        Catch ex As Exception
            ' The errorNum, message and severity passed here are whatever the last completed stage
            ' assignment left, which identifies where loading stopped.
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub


End Class
