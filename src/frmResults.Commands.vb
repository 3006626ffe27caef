Partial Public Class frmResults
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends an empty acronym row at the bottom of the table and gives it the default images,
    ''' list choice, shading and a definition count of zero.
    ''' </summary>
    Private Sub AddNewAcronymToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem1.Click, AddNewAcronymToolStripMenuItem.Click
        errorNum = 341 : userMessage = "" : errorSeverity = 3

        Dim tempCell As DataGridViewComboBoxCell

        Try
            'add a row
            tblResults.AllowUserToAddRows = True
            tblResults.Rows.Add()
            ' With the placeholder new-row turned off again, the row just added is the last one,
            ' so RowCount - 1 addresses it below.
            tblResults.AllowUserToAddRows = False

            ' The Apply image in AddRem marks this as an acronym row. Adding a definition searches
            ' upward for Apply or Cancel by reference, so the same image objects must be used
            ' here.
            Dim RowCount As Integer = tblResults.RowCount


            'add images to the new row
            tblResults.Item("AddRem", RowCount - 1).Value = Apply
            tblResults.Item("Find", RowCount - 1).Value = Search
            tblResults.Item("Find", RowCount - 1).ToolTipText = "Click to find the first instance of Acronym in the document"
            tblResults.Item("SearchWeb", RowCount - 1).Value = Search1
            tblResults.Item("SearchWeb", RowCount - 1).ToolTipText = "Click to find the definition on the WEB"

            'add drop down list, not for Lite version
            tempCell = New DataGridViewComboBoxCell

            ' In Lite the plain text cell stays in place and is made read-only instead of offering
            ' the list choice.
            With tempCell
                If Not Lite Then
                    .Items.Add("White List")
                    .Items.Add("Black List")
                    .Items.Add("")
                    tblResults.Item("Addtodb", RowCount - 1) = tempCell
                Else
                    'enable readonly entries for Addtodb
                    tblResults.Item("Addtodb", RowCount - 1).ReadOnly = True
                End If
            End With

            'set the background color
            AcrNum += 1
            ' AcrNum counts acronyms, not rows, so shading alternates per acronym; definition rows
            ' later copy the shading of the row they are added from.
            EvOdd = AcrNum Mod 2

            If EvOdd = 0 Then
                col = Color.White
            Else
                col = Color.Lavender
            End If


            Dim color1 As Short
            ' Cells are addressed by position, so this relies on the column order of the grid.
            For color1 = 0 To 10
                ' DoEvents lets queued UI events run between cells, which can include another
                ' click on a menu of this form.
                System.Windows.Forms.Application.DoEvents()

                tblResults.Rows(RowCount - 1).Cells(color1).Style.BackColor = col

            Next color1

            'set the defcount value to 0
            tblResults.Item("DefCount", RowCount - 1).Value = "0"

            'set the defnum value to 0
            tblResults.Item("DefNum", RowCount - 1).Value = "0"

            'set the cell focus
            tblResults.CurrentCell = tblResults.Item("AddRem", RowCount - 1)

        Catch ex As Exception
            'Call error-handling routine
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try


    End Sub 'addnewacronymtoolstripmenuitem1 click

    Private Sub AddNewAcronymToolStripMenuItem1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewAcronymToolStripMenuItem1.MouseLeave, AddNewAcronymToolStripMenuItem.MouseLeave
    End Sub

    Private Sub AddNewAcronymToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewAcronymToolStripMenuItem1.MouseMove, AddNewAcronymToolStripMenuItem.MouseMove
    End Sub

    ''' <summary>
    ''' Adds a definition row under the acronym of the current row. An acronym and its definitions
    ''' form a contiguous block: the acronym row holds the first definition and keeps the block size
    ''' in DefNum, with "0" meaning no extra rows yet. For example, an acronym at row 5 with DefNum
    ''' "3" covers rows 5 to 7; the new row goes in at 8, DefNum becomes "4" and the new row's
    ''' DefCount is "4".
    ''' </summary>
    Private Sub AddNewDefinitionToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewDefinitionToolStripMenuItem1.Click, AddNewDefinitionToolStripMenuItem.Click
        errorNum = 342 : userMessage = "" : errorSeverity = 3

        Dim TempColor As Color
        ' Row indexes are kept in Short here, so row numbers above 32767 do not fit.
        Dim RowNum, Indi, NewIndi, EndIndi As Short

        Try
            Dim RowCount As Short = tblResults.RowCount()

            'add a definition only for existing acronyms
            If RowCount = 0 Then
                MsgBox("Please add New Acronym first", CType(MsgBoxStyle.Information + _
                       MsgBoxStyle.OkOnly, MsgBoxStyle), Nothing)
                Exit Sub
            End If

            'get the index of the row with currently clicked cell
            'when right-clicked the click was caught before the pop-up menu event
            RowNum = tblResults.CurrentRow.Index
            ' Taken before any row is inserted, so the new row gets the same shading as the block
            ' the user clicked in.
            TempColor = tblResults.CurrentCell.Style.BackColor

            errorNum = 433
            'find the first definition for this acronym
            'test if the current cell is not a definition
            If tblResults.Item("AddRem", RowNum).Value Is Apply Or tblResults.Item("AddRem", RowNum).Value Is Cancel Then
                'if this cell not a definition cell
                Indi = RowNum 'assuming that the very first definition is in the same row
            Else
                errorNum = 434
                'current cell is a definition cell, find the corresponding acronym cell
                'max loop counter is the highest number of definitions for an acronym
                NewIndi = -1
                ' Walks upward at most DefMax - 1 rows from the current row. If the walk passes
                ' row 0 the indexer throws and the Catch reports it.
                For Indi = 1 To DefMax - 1
                    System.Windows.Forms.Application.DoEvents()
                    '7.11 Apply is default now for first definition
                    If tblResults.Item("AddRem", RowNum - Indi).Value Is Apply Or tblResults.Item("AddRem", RowNum - Indi).Value Is Cancel Then

                        'if this is apply cell, assign index to newindi 
                        NewIndi = RowNum - Indi
                        errorNum = 435
                        Exit For 'exit loop
                    End If
                Next Indi

                ' No acronym row was found within range; the handler returns without adding a row
                ' or showing a message.
                If NewIndi = -1 Then
                    'error condition
                    errorNum = 436
                    Exit Sub

                Else
                    'this is the first definition
                    Indi = NewIndi
                End If
            End If

            ' A block holds at most DefMax definitions. DefNum counts the acronym row's own
            ' definition too.
            If strToInt(tblResults.Item("DefNum", Indi).Value) = DefMax Then
                MsgBox("The maximum allowed number of definitions is 50." _
                       & vbCr & "Please modify one of existing definitions.", CType(MsgBoxStyle.Information + _
                       MsgBoxStyle.OkOnly, MsgBoxStyle), Nothing)
                Exit Sub


            ElseIf tblResults.Item("DefNum", Indi).Value = "0" Then
                ' First extra definition: the block is a single row, so it ends at the acronym row
                ' itself.
                errorNum = 437
                'no definitions found yet, first definition
                EndIndi = Indi

            Else
                errorNum = 438
                ' Last row of the block: with DefNum n, the block spans Indi to Indi + n - 1.
                EndIndi = Indi + strToInt(tblResults.Item("DefNum", Indi).Value) - 1
            End If

            NewIndi = EndIndi + 1
            ' Appending when the block ends the table and inserting otherwise puts the new row
            ' directly under its block, so blocks stay contiguous.
            If EndIndi = RowCount - 1 Then
                errorNum = 439
                tblResults.Rows.Add()

            Else
                errorNum = 440
                tblResults.Rows.Insert(EndIndi + 1)
            End If

            ' The insert was after Indi, so the acronym row is still at Indi and its DefNum can be
            ' read again. From "0" the count goes straight to "2", since the acronym row's own
            ' definition is the first, and that row gets DefCount "1".
            If tblResults.Item("DefNum", Indi).Value = "0" Then
                errorNum = 441
                tblResults.Item("DefNum", Indi).Value = "2"
                errorNum = 442
                tblResults.Item("DefCount", Indi).Value = "1"
            Else
                errorNum = 443
                ' NewIndi is reused here as a count, not a row index.
                NewIndi = strToInt(tblResults.Item("DefNum", Indi).Value)
                errorNum = 444
                tblResults.Item("DefNum", Indi).Value = CStr(NewIndi + 1)
            End If

            errorNum = 445
            NewIndi = strToInt(tblResults.Item("DefNum", Indi).Value)
            errorNum = 446
            ' The new row's DefCount is its position within the block, which equals the updated
            ' DefNum.
            tblResults.Item("DefCount", EndIndi + 1).Value = CStr(NewIndi)


            'disable Addrem, Acronym, Source, Addtodb and Addtoproj cells for definition
            errorNum = 447
            ' Blank marks this as a definition row for later upward searches. The acronym-level
            ' cells are locked so they are edited only on the acronym row.
            tblResults.Item("AddRem", EndIndi + 1).Value = Blank
            errorNum = 448
            tblResults.Item("Acronym", EndIndi + 1).ReadOnly = True
            errorNum = 449
            tblResults.Item("Source", EndIndi + 1).ReadOnly = True
            errorNum = 450
            tblResults.Item("Addtodb", EndIndi + 1).ReadOnly = True
            errorNum = 451
            tblResults.Item("Addtoproj", EndIndi + 1).ReadOnly = True

            errorNum = 452
            Dim color1 As Short
            For color1 = 0 To 10
                System.Windows.Forms.Application.DoEvents()
                errorNum = 453
                tblResults.Rows(EndIndi + 1).Cells(color1).Style.BackColor = TempColor


            Next color1

            'set the cell focus
            errorNum = 454
            ' Focus lands on the empty Definition cell so the user can type straight away.
            tblResults.CurrentCell = tblResults.Item("Definition", EndIndi + 1)

            '==========================================================

        Catch ex As Exception
            'Call error-handling routine
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try


    End Sub

    Private Sub AddNewDefinitionToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewDefinitionToolStripMenuItem1.MouseLeave, AddNewDefinitionToolStripMenuItem.MouseLeave

    End Sub

    Private Sub AddNewDefinitionToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddNewDefinitionToolStripMenuItem1.MouseMove, AddNewDefinitionToolStripMenuItem.MouseMove

    End Sub

    ''' <summary>
    ''' Lite users are sent to the upgrade form instead.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.Click

        If Lite Then
            frmBuyPRO.Show()
        Else
            frmBackup.Show()
            ' Showing and then hiding lets the form load while it stays off screen.
            frmBackup.Visible = False
        End If


    End Sub

    Private Sub BackupToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.MouseLeave
    End Sub

    Private Sub BackupToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackupToolStripMenuItem.MouseMove
    End Sub

    Private Sub PROToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PROToolStripMenuItem1.Click
        ' The flag is set before runDreamKey is called so it is already in place during that call.
        ActivatePRO = True
        runDreamKey()

    End Sub

    Private Sub PROToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PROToolStripMenuItem1.MouseLeave
    End Sub

    Private Sub PROToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PROToolStripMenuItem1.MouseMove
    End Sub

    Private Sub DeactivateSWToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeactivateSWToolStripMenuItem1.Click

        Call endDreamKey()
    End Sub

    Private Sub DeactivateSWToolStripMenuItem1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeactivateSWToolStripMenuItem1.MouseLeave
    End Sub

    Private Sub DeactivateSWToolStripMenuItem1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DeactivateSWToolStripMenuItem1.MouseMove
    End Sub

    Private Sub btnHL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHL.Click
        'deny entry for Lite users, available for Solo and PRO!
        If Lite Then
            frmBuyPRO.Show()
        Else
            'open the frmcolor
            frmColor.Show()
        End If

    End Sub

    ''' <summary>
    ''' Continue: frmResume inserts the Table of Acronyms and updates the lists.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Me.Visible = False
        frmResume.Show()
    End Sub

    ''' <summary>
    ''' Tbl_num keeps where frmResume puts the table, the number of the checked button: "1" at the
    ''' end of the document, "2" at the cursor insertion point, "3" nowhere. RadioButton1 is checked
    ''' by the designer, so "1" is set as the form is built.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged
        If sender.Checked Then Tbl_num = Strings.Right(sender.Name, 1)
    End Sub

    ''' <summary>
    ''' Save uses the already opened results file when there is one (saveDocName), and asks for a
    ''' name only otherwise.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        errorNum = 345 : userMessage = "" : errorSeverity = 3


        Dim SaveName As String
        Dim i1, LSArray As Short

        Dim myFName As String
        Dim doctemp() As String

        Try
            SaveName = ""

            'set up the save dialog
            SaveFileDialog1.Filter = "ElreFen Results (*.dat)|*.dat"
            SaveFileDialog1.DefaultExt = "dat"
            SaveFileDialog1.Title = "Save Results Table"

            'Build the save file path and filename
            'build the save str from doc
            doctemp = Split(doc, ".")
            ' The default name is the document name with its last extension swapped for dat. For
            ' example "Report.v2.docx" splits into three parts, the upper bound is 2, and the loop
            ' keeps "Report.v2.", so the dialog offers "Report.v2.dat". A name without any dot, or
            ' an empty one, leaves SaveName empty and the dialog offers just "dat".
            LSArray = doctemp.GetUpperBound(0)
            For i1 = 0 To LSArray - 1
                System.Windows.Forms.Application.DoEvents()
                SaveName = SaveName & doctemp(i1) & "."
            Next i1

            'build the myfname
            SaveFileDialog1.FileName = SaveName + "dat"

            If savedDocOpened Then
                myFName = saveDocName
                Call saveFile(doc, myFName)

            Else
                'File has not been open before
                'This is a new file
                If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    myFName = SaveFileDialog1.FileName()
                    Call saveFile(doc, myFName)

                End If

            End If

        Catch ex As Exception
            'Call error-handling routine
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try


    End Sub

    ''' <summary>
    ''' Save As always shows the dialog, even when a results file is already open; the default name
    ''' is built the same way as in Save.
    ''' </summary>
    Private Sub SaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaToolStripMenuItem.Click

        errorNum = 346 : userMessage = "" : errorSeverity = 3


        Dim SaveName As String
        Dim i1, LSArray As Short

        Dim myFName As String
        Dim doctemp() As String

        Try
            SaveName = ""

            'set up the save dialog
            SaveFileDialog1.Filter = "ElreFen Results (*.dat)|*.dat"
            SaveFileDialog1.DefaultExt = "dat"
            SaveFileDialog1.Title = "Save Results Table"

            'Build the save file path and filename
            'build the save str from doc
            doctemp = Split(doc, ".")
            LSArray = doctemp.GetUpperBound(0)
            For i1 = 0 To LSArray - 1
                System.Windows.Forms.Application.DoEvents()
                SaveName = SaveName & doctemp(i1) & "."
            Next i1

            'build the myfname
            SaveFileDialog1.FileName = SaveName + "dat"

            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                myFName = SaveFileDialog1.FileName()
                Call saveFile(doc, myFName)

            End If

        Catch ex As Exception
            'Call error-handling routine
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try


    End Sub


    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click


        errorNum = 347 : userMessage = "" : errorSeverity = 3


        Try
            OpenFileDialog1.Filter = "ElreFen Results (*.dat)|*.dat"
            OpenFileDialog1.DefaultExt = "dat"
            OpenFileDialog1.Title = "Open Results Table"
            ' Cleared so the dialog does not start with a name left from an earlier use.
            OpenFileDialog1.FileName = ""

            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim myFName As String = OpenFileDialog1.FileName()

                Call openFile(myFName)

            End If

        Catch ex As Exception
            'Call error-handling routine
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try


    End Sub

    ''' <summary>
    ''' The item's caption is passed as the path, so it must hold the full file name.
    ''' </summary>
    Private Sub MRU0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRU0.Click

        'open the selected recent file
        Call openFile(MRU0.Text)

    End Sub

    ''' <summary>
    ''' Same as MRU0, for the second recent file.
    ''' </summary>
    Private Sub MRU1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRU1.Click

        'open the selected recent file
        Call openFile(MRU1.Text)


    End Sub

    ''' <summary>
    ''' Same as MRU0, for the third recent file.
    ''' </summary>
    Private Sub MRU2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRU2.Click

        'open the selected recent file
        Call openFile(MRU2.Text)
    End Sub

    ''' <summary>
    ''' Same as MRU0, for the fourth recent file.
    ''' </summary>
    Private Sub MRU3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRU3.Click

        'open the selected recent file
        Call openFile(MRU3.Text)
    End Sub

    ''' <summary>
    ''' The tip appears each time the form is shown while showTip is set.
    ''' </summary>
    Private Sub frmResults_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        'show the tip only when enabled
        If Not showTip Then Exit Sub

        MsgBox("Search results are based on Word document content, built-in database selections and Black/White/Project list entries." & vbCr _
            & "Initial search results may contain several false-positives; this is to be expected." & vbCr _
        + " " + vbCr _
        + "ElreFen is a learning tool." & vbCr _
        + "With subsequent user entries in Black/White/Project list, future results will be more relevant and straightforward." _
        , CType(MsgBoxStyle.Information + MsgBoxStyle.OkOnly, MsgBoxStyle), "Tip")

    End Sub

    Private Sub TellAFriendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TellAFriendToolStripMenuItem.Click


        ' In a mailto link %0D%0A is an encoded line break. The subject and body reach the default
        ' mail client as a draft with no recipient.
        Dim mailstr As String = "mailto:?Subject=ElreFen is a time saver " _
            + "&Body=Hi,%0D%0AI found this great tool called ElreFen." _
            + "%0D%0AIt scans through Word documents and finds acronyms and their meaning (definitions)." _
            + "%0D%0AIt also automatically appends an Acronyms Table to the document." _
            + "%0D%0AThe entire process only takes a few seconds, even for large documents." _
            + "%0D%0AAcronyms Master does not show ads and does not spy on your activity." _
            + "%0D%0AYou can download free trial version at http://www.glossary-tool.example." _
            + "%0D%0AHave fun with it.%0D%0A"

        ' Process.Start on a link opens it through the shell handler for its scheme. There is no
        ' Try here, so if no handler exists the exception leaves this handler.
        Process.Start(mailstr)

    End Sub

    ''' <summary>
    ''' Opens in the default browser; the same no-Try note applies to the links below.
    ''' </summary>
    Private Sub LikeUsOnFacebookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LikeUsOnFacebookToolStripMenuItem.Click
        Process.Start("http://www.facebook.com/plugins/like.php?href=http%3A%2F%2Fwww.glossary-tool.example&send=false&layout=standard&width=100&show_faces=false&font&colorscheme=light&action=like&height=35")
    End Sub

    Private Sub FollowUsOnFacebookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowUsOnFacebookToolStripMenuItem.Click
        Process.Start("http://www.facebook.com/plugins/follow.php?href=https%3A%2F%2Fwww.facebook.com%2FGlossaryToolPage&layout=standard&show_faces=true&colorscheme=light&font&width=450")
    End Sub

    Private Sub FollowUsOnTwitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowUsOnTwitterToolStripMenuItem.Click
        Process.Start("https://twitter.com/GlossaryToolApp")
    End Sub

    Private Sub FollowUsOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FollowUsOnToolStripMenuItem.Click
        Process.Start("http://plus.google.com/100000000000000000000")
    End Sub
End Class
