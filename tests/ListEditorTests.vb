Imports ElreFen

Public Class ListEditorTests

    Private Shared Function OpenSettings(ByVal tab As String) As frmSettings
        Ui.Write("Settings.txt", "version,4.50.0.0" & vbCrLf & "False><NotDefined><><><True><True><True><True><None><True><abbreviations><False><False><False><False" & vbCrLf &
                 "True><" & Ui.Folder & vbCrLf & "True><" & Ui.Folder & vbCrLf & "True" & vbCrLf & "Space><1><" & Ui.Folder)
        Ui.LoadSettings()
        Ui.Forms.frmStart.Show()
        Ui.Forms.frmStart.SettingsToolStripMenuItem1.PerformClick()
        Dim settings As frmSettings = Ui.Forms.frmSettings
        settings.TabControl1.SelectedTab = settings.TabControl1.TabPages(tab)
        Ui.Pump(50)
        Return settings
    End Function

    <Fact>
    Public Sub BlackListDropsAClickedAcronymKeepsAnAddedOneAndRefusesADuplicate()
        Ui.Run(
            Sub()
                Ui.Write("Blacklist.txt", "XYZ" & vbCrLf & "ABC" & vbCrLf)
                Dim settings As frmSettings = OpenSettings("tabBlack")
                Dim table As DataGridView = settings.tableBlack
                settings.btnBlack.PerformClick()
                Assert.Equal({"ABC", "XYZ"}, {table("Acronym", 0).Value, table("Acronym", 1).Value})
                Ui.Raise(table, "OnCellClick", New DataGridViewCellEventArgs(table.Columns("AddRem").Index, 0))
                Assert.Same(Cancel, table("AddRem", 0).Value)
                Assert.Equal(Drawing.Color.Gray, table("Acronym", 0).Style.ForeColor)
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
    ''' second and updates the list.
    ''' </summary>
    <Theory>
    <InlineData("tabWhite", "Whitelist.txt")>
    <InlineData("tabProj", "Space.txt")>
    Public Sub AnAcronymAddedWithOneDefinitionUntickedKeepsTheTickedOne(ByVal tab As String, ByVal list As String)
        Ui.Run(
            Sub()
                Ui.Write(list, "NASA,National Aeronautics and Space Administration" & vbCrLf)
                Dim settings As frmSettings = OpenSettings(tab)
                Dim white As Boolean = tab = "tabWhite"
                Dim p As String = If(white, "W", "P")
                Dim table As DataGridView = If(white, settings.tableWhite, settings.tableProject)
                If white Then
                    settings.btnWhite.PerformClick()
                    settings.AddNewAcronymToolStripMenuItem3.PerformClick()
                Else
                    settings.cmbProj.SelectedItem = "Space"
                    settings.btnProject.PerformClick()
                    settings.AddNewAcronymToolStripMenuItem4.PerformClick()
                End If
                Ui.Type(table, "Acronym" & p, 1, "ESA")
                Ui.Type(table, "Definition" & p, 1, "European Space Agency")
                If white Then settings.AddNewDefinitionToolStripMenuItem1.PerformClick() Else settings.AddNewDefinitionToolStripMenuItem2.PerformClick()
                Ui.Type(table, "Definition" & p, 2, "Extra Second Answer")
                table("Sel" & p, 2).Value = False
                Assert.Equal(Drawing.Color.Gray, table("Definition" & p, 2).Style.ForeColor)
                If white Then settings.btnWhite.PerformClick() Else settings.btnProject.PerformClick()
                Assert.Equal("NASA,National Aeronautics and Space Administration" & vbCrLf & "ESA,European Space Agency" & vbCrLf, Ui.Read(list))
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' A click on a tick as Mono raises it: the tick waits in the editing cell, CellContentClick
    ''' follows, and no dirty-state event.
    ''' </summary>
    Private Shared Sub Tick(ByVal table As DataGridView, ByVal row As Integer)
        table.CurrentCell = table("state", row)
        table.BeginEdit(True)
        CType(table.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = True
        Ui.Raise(table, "OnCellContentClick", New DataGridViewCellEventArgs(table.Columns("state").Index, row))
    End Sub

    <Fact>
    Public Sub ManageProjectListsAddsAProjectInAChosenFolderAndRemovesIt()
        Ui.Run(
            Sub()
                Dim folder As String = Directory.CreateDirectory(Path.Combine(Ui.Folder, "moon")).FullName
                Dim settings As frmSettings = OpenSettings("tabSearch")
                settings.btnAddRemProj.PerformClick()
                Ui.Pump(50)
                Dim manage As frmAddRemProj = Ui.Forms.frmAddRemProj
                manage.txtAddProj.Text = "Moon"
                Ui.Folders.Enqueue(folder)
                manage.btnAddProj.PerformClick()
                Assert.Equal({"Moon", "1", folder}, {Projects(0, 0), Projects(1, 0), Projects(2, 0)})
                Assert.Contains(CObj("Moon"), settings.cmbProj.Items.Cast(Of Object))
                manage.btnOK.PerformClick()
                Ui.Pump(50)
                Assert.Contains("Moon><1><" & folder, Ui.Read("Settings.txt"))

                File.WriteAllText(Path.Combine(folder, "Moon.txt"), "LRO,Lunar Reconnaissance Orbiter" & vbCrLf)
                settings.btnAddRemProj.PerformClick()
                Ui.Pump(50)
                manage = Ui.Forms.frmAddRemProj
                Assert.Equal("Moon", manage.dgvProj("projName", 0).Value)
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

    <Fact>
    Public Sub ChangeProjectListLocationMovesTheTickedListToTheChosenFolder()
        Ui.Run(
            Sub()
                Ui.Write("Space.txt", "ESA,European Space Agency" & vbCrLf)
                Dim moved As String = Directory.CreateDirectory(Path.Combine(Ui.Folder, "moved")).FullName
                Dim settings As frmSettings = OpenSettings("tabSearch")
                settings.btnAddRemProj.PerformClick()
                Ui.Pump(50)
                Dim manage As frmAddRemProj = Ui.Forms.frmAddRemProj
                Tick(manage.dgvProj, 0)
                Assert.True(manage.btnChngLoc.Enabled)
                Ui.Folders.Enqueue(moved)
                manage.btnChngLoc.PerformClick()
                manage.btnOK.PerformClick()
                Ui.Pump(50)
                Assert.Equal("ESA,European Space Agency" & vbCrLf, File.ReadAllText(Path.Combine(moved, "Space.txt")))
                Assert.False(File.Exists(Path.Combine(Ui.Folder, "Space.txt")))
                Assert.Contains("Space><1><" & moved, Ui.Read("Settings.txt"))
            End Sub)
    End Sub
End Class
