Imports ElreFen

''' <summary>
''' Each test analyses Text through AnalysisTests.Analyze inside Ui.Run, then drives the results
''' grid by cell clicks and menu items and checks the grid's colours, cell values and messages.
''' </summary>
Public Class ResultsTableTests
    ''' <summary>
    ''' The acronyms appear bare on the first line and are spelled out in parentheses on the second.
    ''' Without a white list the analysis gives three rows, which is what the edit-menu tests count
    ''' on. CIA starts at character 24 of the first line.
    ''' </summary>
    Private Const Text As String = "NASA works with FBI and CIA on NASA projects." & vbLf & "The Federal Bureau of Investigation (FBI) and the Central Intelligence Agency (CIA)."

    ''' <summary>
    ''' Goes through the grid's protected OnCellClick, as a mouse click would. The 50 ms pump lets
    ''' any work the handler posted to the message loop run before the caller asserts.
    ''' </summary>
    Private Shared Sub Click(ByVal table As DataGridView, ByVal column As String, ByVal row As Integer)
        Ui.Raise(table, "OnCellClick", New DataGridViewCellEventArgs(table.Columns(column).Index, row))
        Ui.Pump(50)
    End Sub

    ''' <summary>
    ''' Builds one "acronym/definition" fore-colour pair per row, joined by spaces. In these tests
    ''' Black marks a kept item and Gray a dropped one, so "Black/Gray" is a kept acronym whose
    ''' definition is dropped.
    ''' </summary>
    Private Shared Function Colours(ByVal table As DataGridView) As String
        Dim all As New List(Of String)
        For r As Integer = 0 To table.RowCount - 1
            all.Add(table.Item("Acronym", r).Style.ForeColor.Name & "/" & table.Item("Definition", r).Style.ForeColor.Name)
        Next
        Return String.Join(" ", all)
    End Function

    <Fact>
    Public Sub AddRemDropsAnAcronymAndItsDefinitionsAndKeepsItAgain()
        Ui.Run(
            Sub()
                ' The white list gives FBI two definitions, so FBI fills two rows, fbi and fbi +
                ' 1, and the AddRem button sits on the first of them.
                Ui.Write("Whitelist.txt", "FBI,Federal Bureau of Investigation,Fun Board Inc." & vbCrLf)
                Dim table As DataGridView = AnalysisTests.Analyze(Text)
                Dim fbi As Integer = AnalysisTests.Row(table, "FBI")
                ' Unticking the second definition is what leaves it gray after the acronym is
                ' added back at the end of the test.
                table.Item("Sel", fbi + 1).Value = False
                ' The first click drops FBI: the button cell takes the shared Cancel value,
                ' checked by reference, and both definition rows turn gray.
                Click(table, "AddRem", fbi)
                Assert.Same(Cancel, table.Item("AddRem", fbi).Value)
                Assert.Equal({"Gray", "Gray"}, {table.Item("Definition", fbi).Style.ForeColor.Name, table.Item("Definition", fbi + 1).Style.ForeColor.Name})
                ' The second click restores FBI with Apply. Only the still-selected first
                ' definition comes back black.
                Click(table, "AddRem", fbi)
                Assert.Same(Apply, table.Item("AddRem", fbi).Value)
                Assert.Equal({"Black", "Black", "Gray"}, {table.Item("Acronym", fbi).Style.ForeColor.Name, table.Item("Definition", fbi).Style.ForeColor.Name, table.Item("Definition", fbi + 1).Style.ForeColor.Name})
            End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuSelectsAndRemovesAllAcronymsAndDefinitions()
        Ui.Run(
            Sub()
                Dim table As DataGridView = AnalysisTests.Analyze(Text)
                Dim results = Ui.Forms.frmResults
                results.RemoveAllAcronymsToolStripMenuItem2.PerformClick()
                ' Removing all acronyms greys both columns of all three rows.
                Assert.Equal("Gray/Gray Gray/Gray Gray/Gray", Colours(table))
                results.SelectAllAcronymsToolStripMenuItem.PerformClick()
                results.SelectAllDefinitionsToolStripMenuItem2.PerformClick()
                Assert.Equal("Black/Black Black/Black Black/Gray", Colours(table))
                Assert.Equal({True, True, False}, Enumerable.Range(0, 3).Select(Function(r) table.Item("Sel", r).Value = True))
                ' Removing all definitions greys only the Definition column and leaves the
                ' acronyms selected.
                results.RemoveAllDefinitionsToolStripMenuItem.PerformClick()
                Assert.Equal("Black/Gray Black/Gray Black/Gray", Colours(table))
            End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuSetsTheDatabaseChoiceOfEveryAcronym()
        Ui.Run(
            Sub()
                Dim table As DataGridView = AnalysisTests.Analyze(Text)
                Dim results = Ui.Forms.frmResults
                ' Joins the Addtodb text of every row with commas. An empty or missing value joins
                ' as nothing, so three cleared rows give ",,".
                Dim choices = Function() String.Join(",", Enumerable.Range(0, table.RowCount).Select(Function(r) CStr(table.Item("Addtodb", r).Value)))
                results.AddToDataBaseWhiteListAllToolStripMenuItem.PerformClick()
                Assert.Equal("White List,White List,White List", choices())
                results.AddToDataBaseBlackListAllToolStripMenuItem2.PerformClick()
                Assert.Equal("Black List,Black List,Black List", choices())
                results.AddToDataBaseClearAllToolStripMenuItem.PerformClick()
                Assert.Equal(",,", choices())
            End Sub)
    End Sub

    <Fact>
    Public Sub AnAcronymTypedTwiceIsRefused()
        Ui.Run(
            Sub()
                Dim table As DataGridView = AnalysisTests.Analyze(Text)
                ' The new row is appended last, so its index is RowCount - 1.
                Ui.Forms.frmResults.AddNewAcronymToolStripMenuItem.PerformClick()
                Dim added As Integer = table.RowCount - 1
                ' A duplicate acronym is refused with one message and the cell is emptied, so the
                ' same row can be reused for the next entry.
                Ui.Type(table, "Acronym", added, "NASA")
                Assert.Equal({"Acronym 'NASA' is already in use in the Results Table"}, Ui.Messages)
                Assert.Equal("", table.Item("Acronym", added).Value)
                Ui.Type(table, "Acronym", added, "ESA")
                Ui.Type(table, "Definition", added, "European Space Agency")
                ' A row filled by hand gets definition number 1 and is selected. Assert.Single
                ' shows the valid entry added no second message.
                Assert.Equal({"ESA", "1", "True"}, {table.Item("Acronym", added).Value, table.Item("DefNum", added).Value, CStr(table.Item("Sel", added).Value)})
                Assert.Single(Ui.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindSelectsTheFirstInstanceInTheDocument()
        Ui.Run(
            Sub()
                Dim table As DataGridView = AnalysisTests.Analyze(Text)
                ' The first CIA is reported, not the one on the second line. "NASA works with FBI
                ' and " is 24 characters, so the selection spans 24 to 27.
                Assert.Equal("Word: selection at 24-27: CIA" & Environment.NewLine, Ui.WordReport(Sub() Click(table, "Find", AnalysisTests.Row(table, "CIA"))))
            End Sub)
    End Sub

    <Theory>
    <InlineData("acronymFinder", "http://www.acronymfinder.com/FBI.html")>
    <InlineData("GoogleCustomSearch", "http://www.google.com/search?q=FBI+acronym")>
    Public Sub SearchWebOpensThePageOfTheChosenEngine(ByVal engine As String, ByVal page As String)
        Ui.Run(
            Sub()
                Dim table As DataGridView = AnalysisTests.Analyze(Text)
                ' The SearchEngine module variable decides which page the SearchWeb cell opens.
                ' ExpectPage puts a script at that address so the opening is recorded, and the
                ' recorded path ends with the address.
                SearchEngine = engine
                Ui.ExpectPage(page)
                Click(table, "SearchWeb", AnalysisTests.Row(table, "FBI"))
                Assert.EndsWith(page, Ui.PageOpened())
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveAfterOpeningASavedTableWritesThatFile()
        Ui.Run(
            Sub()
                Dim table As DataGridView = AnalysisTests.Analyze(Text)
                Dim saved As String = Path.Combine(Ui.Folder, "table.dat")
                saveFile(doc, saved)
                ' Opening the saved file makes it the current table file. The Save item then
                ' writes back to it without asking, so no message appears.
                openFile(saved)
                Ui.Forms.frmResults.RemoveAllAcronymsToolStripMenuItem.PerformClick()
                Ui.Forms.frmResults.SaveToolStripMenuItem.PerformClick()
                table.Rows.Clear()
                openFile(saved)
                ' Reopening after the rows are cleared shows that the removal made after the first
                ' open reached the file.
                Assert.Equal(3, table.RowCount)
                Assert.Same(Cancel, table.Item("AddRem", 0).Value)
                Assert.Empty(Ui.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenuAboutOpensTheAboutWindowWithTheVersion()
        Ui.Run(
            Sub()
                AnalysisTests.Analyze(Text)
                ' About shows whatever the version module variable holds, prefixed with "Version
                ' ".
                version = "4.50.0.0"
                Ui.Forms.frmResults.AboutElreFenToolStripMenuItem1.PerformClick()
                Ui.Pump()
                Assert.Equal("Version 4.50.0.0", Ui.Forms.frmAbout.lblVersion.Text)
                Assert.NotNull(Ui.OpenForm("frmAbout"))
            End Sub)
    End Sub
End Class
