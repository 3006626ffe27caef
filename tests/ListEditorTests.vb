Imports ElreFen

Public Class ListEditorTests

    ''' <summary>
    ''' Opens Settings on the tab, with the Space project list or the given settings lines of lists.
    ''' </summary>
    Private Shared Function OpenSettings(ByVal tab As String, Optional ByVal lists As String = Nothing) As frmSettings
        ' Nothing gives the default settings, which hold the Space project list; otherwise the
        ' given settings lines, shaped name><flag><folder, take their place.
        Ui.WriteSettings(lists)
        Ui.LoadSettings()
        Ui.Forms.frmStart.Show()
        Ui.Forms.frmStart.SettingsToolStripMenuItem1.PerformClick()
        Dim settings As frmSettings = Ui.Forms.frmSettings
        ' Tab pages are looked up by name: tabBlack, tabWhite, tabProj or tabSearch in these
        ' tests.
        settings.TabControl1.SelectedTab = settings.TabControl1.TabPages(tab)
        Ui.Pump(50)
        Return settings
    End Function

    ''' <summary>
    ''' Opens Settings on the White List (tabWhite) or the Space project list (tabProj) and shows
    ''' the list in its grid; the button returned writes the grid to the list when clicked again.
    ''' </summary>
    Private Shared Function ShowList(ByVal tab As String, ByRef settings As frmSettings, ByRef table As DataGridView) As Button
        settings = OpenSettings(tab)
        Dim white As Boolean = tab = "tabWhite"
        ' The White List and the project lists each have their own grid and button. cmbProj is set
        ' to Space before the button is pressed, so the project grid shows that list.
        table = If(white, settings.tableWhite, settings.tableProject)
        If Not white Then settings.cmbProj.SelectedItem = "Space"
        Dim listButton As Button = If(white, settings.btnWhite, settings.btnProject)
        listButton.PerformClick()
        Return listButton
    End Function

    <Fact>
    Public Sub BlackListDropsAClickedAcronymKeepsAnAddedOneAndRefusesADuplicate()
        Ui.Run(
            Sub()
                ' The file holds XYZ before ABC, yet the grid shows ABC first. The rewritten file
                ' keeps XYZ ahead of the added DEF.
                Ui.Write("Blacklist.txt", "XYZ" & vbCrLf & "ABC" & vbCrLf)
                Dim settings As frmSettings = OpenSettings("tabBlack")
                Dim table As DataGridView = settings.tableBlack
                settings.btnBlack.PerformClick()
                Assert.Equal({"ABC", "XYZ"}, {table("Acronym", 0).Value, table("Acronym", 1).Value})
                ' A click on the AddRem cell of row 0 marks ABC with Cancel and greys it, and the
                ' update then leaves ABC out of the file.
                Ui.Raise(table, "OnCellClick", New DataGridViewCellEventArgs(table.Columns("AddRem").Index, 0))
                Assert.Same(Cancel, table("AddRem", 0).Value)
                Assert.Equal(Drawing.Color.Gray, table("Acronym", 0).Style.ForeColor)
                ' The added row is row 2. Typing a name the Black List already holds gives the one
                ' message asserted, and typing DEF into that row afterwards is accepted.
                settings.AddNewAcronymToolStripMenuItem.PerformClick()
                Ui.Type(table, "Acronym", 2, "XYZ")
                Assert.Equal({"Acronym 'XYZ' is already in use in the Black List"}, Ui.Messages)
                Ui.Type(table, "Acronym", 2, "DEF")
                settings.btnBlack.PerformClick()
                Assert.Equal("XYZ" & vbCrLf & "DEF" & vbCrLf, Ui.Read("Blacklist.txt"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Shows the White List or the Space project list, adds ESA with two definitions, unticks the
    ''' second, adds FBI with two definitions below its empty own one and updates the list.
    ''' </summary>
    <Theory>
    <InlineData("tabWhite", "Whitelist.txt")>
    <InlineData("tabProj", "Space.txt")>
    Public Sub AcronymsAddedKeepTheirTickedDefinitions(ByVal tab As String, ByVal list As String)
        Ui.Run(
            Sub()
                Ui.Write(list, "NASA,National Aeronautics and Space Administration" & vbCrLf)
                Dim settings As frmSettings = Nothing, table As DataGridView = Nothing
                Dim listButton As Button = ShowList(tab, settings, table)
                Dim white As Boolean = tab = "tabWhite"
                ' Column names end in W in the White List grid and in P in the project grid.
                Dim p As String = If(white, "W", "P")
                If white Then settings.AddNewAcronymToolStripMenuItem3.PerformClick() Else settings.AddNewAcronymToolStripMenuItem4.PerformClick()
                ' NASA fills row 0, so ESA goes to row 1 and its second definition to row 2, a row
                ' with an empty acronym.
                Ui.Type(table, "Acronym" & p, 1, "ESA")
                Ui.Type(table, "Definition" & p, 1, "European Space Agency")
                If white Then settings.AddNewDefinitionToolStripMenuItem1.PerformClick() Else settings.AddNewDefinitionToolStripMenuItem2.PerformClick()
                Ui.Type(table, "Definition" & p, 2, "Extra Second Answer")
                ' Unticking greys the definition and keeps it out of the file: ESA is written with
                ' its first definition only.
                table("Sel" & p, 2).Value = False
                Assert.Equal(Drawing.Color.Gray, table("Definition" & p, 2).Style.ForeColor)
                If white Then settings.AddNewAcronymToolStripMenuItem3.PerformClick() Else settings.AddNewAcronymToolStripMenuItem4.PerformClick()
                ' FBI's own definition cell stays empty. Each added definition lands in the
                ' current row, and the written line skips the empty one.
                Ui.Type(table, "Acronym" & p, 3, "FBI")
                For Each definition In {"Federal Bureau of Investigation", "Fine Bank Inc."}
                    If white Then settings.AddNewDefinitionToolStripMenuItem1.PerformClick() Else settings.AddNewDefinitionToolStripMenuItem2.PerformClick()
                    Ui.Type(table, "Definition" & p, table.CurrentCell.RowIndex, definition)
                Next
                listButton.PerformClick()
                ' Lines already in the file come first, then the added acronyms in the order they
                ' were added, not alphabetically.
                Assert.Equal("NASA,National Aeronautics and Space Administration" & vbCrLf & "ESA,European Space Agency" & vbCrLf & "FBI,Federal Bureau of Investigation,Fine Bank Inc." & vbCrLf, Ui.Read(list))
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' Shows a list whose lines hold an acronym with no definition, one with ten definitions and
    ''' that acronym followed by a digit, gives the first acronym a definition and updates the list.
    ''' </summary>
    <Theory>
    <InlineData("tabWhite", "Whitelist.txt")>
    <InlineData("tabProj", "Space.txt")>
    Public Sub EveryListLineIsShownAndKeptInItsOrder(ByVal tab As String, ByVal list As String)
        Ui.Run(
            Sub()
                ' ten is AB followed by Definition 1 to Definition 10.
                Dim ten As String = "AB," & String.Join(",", Enumerable.Range(1, 10).Select(Function(n) "Definition " & n)) & vbCrLf
                Ui.Write(list, "ABC" & vbCrLf & ten & "AB1,Another One" & vbCrLf)
                Dim settings As frmSettings = Nothing, table As DataGridView = Nothing
                Dim listButton As Button = ShowList(tab, settings, table)
                Dim p As String = If(tab = "tabWhite", "W", "P")
                ' AB takes rows 0 to 9, one per definition, and AB1 takes row 10, so ABC, still
                ' without a definition, is in row 11.
                Assert.Equal("ABC", table("Acronym" & p, 11).Value)
                Ui.Type(table, "Definition" & p, 11, "Alpha Beta Code")
                listButton.PerformClick()
                ' ABC, now defined, is written after AB1, although the file began with it.
                Assert.Equal(ten & "AB1,Another One" & vbCrLf & "ABC,Alpha Beta Code" & vbCrLf, Ui.Read(list))
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' A click on a tick as Mono raises it: the tick waits in the editing cell, CellContentClick
    ''' follows, and no dirty-state event.
    ''' </summary>
    Private Shared Sub Tick(ByVal table As DataGridView, ByVal row As Integer)
        ' The state column holds the ticks. Nothing here calls CommitEdit, so the editing cell
        ' stays open.
        table.CurrentCell = table("state", row)
        table.BeginEdit(True)
        CType(table.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = True
        Ui.Raise(table, "OnCellContentClick", New DataGridViewCellEventArgs(table.Columns("state").Index, row))
    End Sub

    <Fact>
    Public Sub ManageProjectListsAddsAProjectInAChosenFolderAndRemovesIt()
        Ui.Run(
            Sub()
                ' The folder is queued in Ui.Folders before btnAddProj is pressed, and the project
                ' then records this folder, as the assertion on Projects shows.
                Dim folder As String = Directory.CreateDirectory(Path.Combine(Ui.Folder, "moon")).FullName
                Dim settings As frmSettings = OpenSettings("tabSearch")
                settings.btnAddRemProj.PerformClick()
                Ui.Pump(50)
                Dim manage As frmAddRemProj = Ui.Forms.frmAddRemProj
                manage.txtAddProj.Text = "Moon"
                Ui.Folders.Enqueue(folder)
                manage.btnAddProj.PerformClick()
                ' The first index of Projects picks the field: 0 the name, 1 the flag, 2 the
                ' folder. Settings.txt gets the same three joined by ><, but only after OK.
                Assert.Equal({"Moon", "1", folder}, {Projects(0, 0), Projects(1, 0), Projects(2, 0)})
                Assert.Contains(CObj("Moon"), settings.cmbProj.Items.Cast(Of Object))
                manage.btnOK.PerformClick()
                Ui.Pump(50)
                Assert.Contains("Moon><1><" & folder, Ui.Read("Settings.txt"))

                ' A list file for Moon is made so its removal can be seen: removing the project
                ' deletes it.
                File.WriteAllText(Path.Combine(folder, "Moon.txt"), "LRO,Lunar Reconnaissance Orbiter" & vbCrLf)
                settings.btnAddRemProj.PerformClick()
                Ui.Pump(50)
                manage = Ui.Forms.frmAddRemProj
                Assert.Equal("Moon", manage.dgvProj("projName", 0).Value)
                ' Ticking the row is what enables btnRemProj; the queued Yes answers the question
                ' the removal asks.
                Tick(manage.dgvProj, 0)
                Assert.True(manage.btnRemProj.Enabled)
                Ui.Answers.Enqueue(DialogResult.Yes)
                manage.btnRemProj.PerformClick()
                manage.btnOK.PerformClick()
                Ui.Pump(50)
                Assert.DoesNotContain("Moon", Ui.Read("Settings.txt"))
                Assert.DoesNotContain(CObj("Moon"), settings.clbProjSearch.Items.Cast(Of Object))
                Assert.False(File.Exists(Path.Combine(folder, "Moon.txt")))
            End Sub)
    End Sub

    ''' <summary>
    ''' Check All leaves the built-in list's tick alone; after two lists are removed, a list added
    ''' shows every list once, unticked, and checks its own item, and so does Settings opened again.
    ''' </summary>
    <Fact>
    Public Sub AListAddedAfterARemovalShowsEveryListOnceUnticked()
        Ui.Run(
            Sub()
                Dim folder As String = Ui.Folder
                ' Three lists share the test folder. The built-in NASA has Built-in Project List
                ' in place of a folder and shows as NASA (Built-in list). Gamma and NASA, both
                ' flagged 1, stay checked in clbProjSearch.
                Dim settings As frmSettings = OpenSettings("tabSearch", "Alpha><1><" & folder & vbCrLf & "Beta><0><" & folder & vbCrLf & "Gamma><1><" & folder & vbCrLf & "NASA><1><Built-in Project List")
                settings.btnAddRemProj.PerformClick()
                Ui.Pump(50)
                Dim manage As frmAddRemProj = Ui.Forms.frmAddRemProj
                ' Each row's state cell is read as True or False, with an empty cell counting as
                ' False.
                Dim ticks As Func(Of Object()) = Function() Enumerable.Range(0, manage.dgvProj.RowCount).Select(Function(r) CObj(manage.dgvProj("state", r).Value = True)).ToArray()
                manage.CheckAllToolStripMenuItem.PerformClick()
                ' Check All ticks the three folder lists but leaves the built-in NASA, in the last
                ' row, unticked.
                Assert.Equal({True, True, True, False}, ticks())
                manage.UncheckAllToolStripMenuItem.PerformClick()
                ' Alpha and Beta take rows 0 and 1 and are the ones removed.
                Tick(manage.dgvProj, 0)
                Tick(manage.dgvProj, 1)
                Ui.Answers.Enqueue(DialogResult.Yes)
                manage.btnRemProj.PerformClick()
                manage.txtAddProj.Text = "Delta"
                Ui.Folders.Enqueue(folder)
                manage.btnAddProj.PerformClick()
                ' Delta comes first although it was added last.
                Assert.Equal({"Delta", "Gamma", "NASA"}, Enumerable.Range(0, manage.dgvProj.RowCount).Select(Function(r) CStr(manage.dgvProj("projName", r).Value)))
                Assert.Equal({False, False, False}, ticks())
                Assert.True(manage.dgvProj.Rows.Cast(Of DataGridViewRow).All(Function(row) row.Visible))
                ' The new list is checked for search at once, beside the lists that were checked
                ' before.
                Assert.Equal({"Delta", "Gamma", "NASA (Built-in list)"}, settings.clbProjSearch.CheckedItems.Cast(Of Object))
                manage.btnOK.PerformClick()
                ' OK on both forms saves the settings, so Settings opened again from frmStart
                ' shows the same checked lists.
                settings.btnDAok.PerformClick()
                Ui.Pump(50)
                Ui.Forms.frmStart.SettingsToolStripMenuItem1.PerformClick()
                Ui.Pump(50)
                Assert.Equal({"Delta", "Gamma", "NASA (Built-in list)"}, Ui.Forms.frmSettings.clbProjSearch.CheckedItems.Cast(Of Object))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangeProjectListLocationMovesTheTickedListToTheChosenFolder()
        Ui.Run(
            Sub()
                ' Space.txt starts in Ui.Folder, where the default settings place the Space list,
                ' as the later check that it left shows.
                Ui.Write("Space.txt", "ESA,European Space Agency" & vbCrLf)
                Dim moved As String = Directory.CreateDirectory(Path.Combine(Ui.Folder, "moved")).FullName
                Dim settings As frmSettings = OpenSettings("tabSearch")
                settings.btnAddRemProj.PerformClick()
                Ui.Pump(50)
                Dim manage As frmAddRemProj = Ui.Forms.frmAddRemProj
                ' Row 0 holds Space. Ticking it is what enables btnChngLoc, and the queued folder
                ' is where the list goes.
                Tick(manage.dgvProj, 0)
                Assert.True(manage.btnChngLoc.Enabled)
                Ui.Folders.Enqueue(moved)
                manage.btnChngLoc.PerformClick()
                manage.btnOK.PerformClick()
                Ui.Pump(50)
                ' The list file is moved, not copied: its text reaches the new folder, the old
                ' file is gone, and Settings.txt records the new folder.
                Assert.Equal("ESA,European Space Agency" & vbCrLf, File.ReadAllText(Path.Combine(moved, "Space.txt")))
                Assert.False(File.Exists(Path.Combine(Ui.Folder, "Space.txt")))
                Assert.Contains("Space><1><" & moved, Ui.Read("Settings.txt"))
            End Sub)
    End Sub
End Class
