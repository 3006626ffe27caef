Imports ElreFen

''' <summary>
''' Each test saves the analysed table with saveFile, clears or changes state, and reopens it with
''' openFile to check what comes back.
''' </summary>
Public Class SavedTableTests

    <Fact>
    Public Sub ASavedTableOpensAgainAsItWas()
        Ui.Run(
            Sub()
                Dim table As DataGridView = AnalysisTests.Analyze(AnalysisTests.Text)
                ' FBI is dropped and NASA ticked before saving, so the round trip has to carry
                ' both the AddRem and the Sel cells.
                table.Item("AddRem", AnalysisTests.Row(table, "FBI")).Value = Cancel
                table.Item("Sel", AnalysisTests.Row(table, "NASA")).Value = True
                Dim before As List(Of String) = AnalysisTests.Rows(table)
                Dim saved As String = Path.Combine(Ui.Folder, "table.dat")
                saveFile(doc, saved)
                ' The grid is cleared so that every row after openFile comes from the file.
                table.Rows.Clear()
                openFile(saved)
                Assert.Equal(before, AnalysisTests.Rows(table))
                Assert.Same(Cancel, table.Item("AddRem", AnalysisTests.Row(table, "FBI")).Value)
                Assert.Equal("doc.txt", Ui.Forms.frmResults.lblDoc.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ASavedTableWhoseNameWasChangedIsRefused()
        Ui.Run(
            Sub()
                AnalysisTests.Analyze(AnalysisTests.Text)
                Dim saved As String = Path.Combine(Ui.Folder, "table.dat")
                saveFile(doc, saved)
                ' The saved file holds the document name just before "@/sig". Changing that name
                ' makes openFile refuse the whole file and load no rows.
                File.WriteAllText(saved, File.ReadAllText(saved).Replace("doc.txt@/sig", "doc.txx@/sig"))
                Ui.Forms.frmResults.tblResults.Rows.Clear()
                openFile(saved)
                Ui.Pump()
                Assert.Equal({"The file is not valid"}, Ui.Messages)
                Assert.Equal(0, Ui.Forms.frmResults.tblResults.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindInATableOpenedFromAFileAttachesToTheRunningWord()
        Ui.Run(
            Sub()
                AnalysisTests.Analyze(AnalysisTests.Text)
                Dim saved As String = Path.Combine(Ui.Folder, "table.dat")
                saveFile(doc, saved)
                ' Clearing oDoc and objWord leaves the reopened table with no document. Find must
                ' then work on the one named by WORD_DOCUMENT.
                oDoc = Nothing
                objWord = Nothing
                Environment.SetEnvironmentVariable("WORD_DOCUMENT", Ui.Write("other.txt", "Only the FBI here." & vbLf))
                openFile(saved)
                Dim table As DataGridView = Ui.Forms.frmResults.tblResults
                ' The match is in the other document: "Only the " is 9 characters, so FBI spans 9
                ' to 12.
                Assert.Equal("Word: selection at 9-12: FBI" & Environment.NewLine, Ui.WordReport(Sub() Ui.Raise(table, "OnCellClick", New DataGridViewCellEventArgs(table.Columns("Find").Index, AnalysisTests.Row(table, "FBI")))))
            End Sub)
    End Sub
End Class
