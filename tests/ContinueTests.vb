Imports ElreFen

Public Class ContinueTests
    ''' <summary>
    ''' The table as it lands in doc.txt: a heading line, then one acronym, a tab and its definition
    ''' per line, alphabetically. Lines end in vbLf because the document was written with vbLf.
    ''' </summary>
    Private Const Table As String = "Table of Acronyms" & vbLf & "FBI" & vbTab & "Federal Bureau of Investigation" & vbLf & "NASA" & vbTab & "National Aeronautics and Space Administration" & vbLf

    ''' <summary>
    ''' Ticks every definition found, picks where the table goes and presses Continue.
    ''' </summary>
    Private Shared Sub Continue_(ByVal table As DataGridView, ByVal choice As Integer)
        For r As Integer = 0 To table.RowCount - 1
            table.Item("Sel", r).Value = True
        Next
        With Ui.Forms.frmResults
            ' Choice 1 to 3 picks RadioButton1 to RadioButton3. As the expected texts show, 1
            ' appends the table after a blank line, 2 puts it before the text, and 3 leaves the
            ' document alone.
            CType({ .RadioButton1, .RadioButton2, .RadioButton3}(choice - 1), RadioButton).Checked = True
            .btnInsert.PerformClick()
        End With
        Ui.Pump()
    End Sub

    <Theory>
    <InlineData(1, AnalysisTests.Text & vbLf & vbLf & Table)>
    <InlineData(2, Table & AnalysisTests.Text & vbLf)>
    <InlineData(3, AnalysisTests.Text & vbLf)>
    Public Sub ContinueInsertsTheTableOfAcronymsWhereChosen(ByVal choice As Integer, ByVal expected As String)
        Ui.Run(
            Sub()
                Continue_(AnalysisTests.Analyze(AnalysisTests.Text), choice)
                Assert.Equal(expected, Ui.Read("doc.txt"))
                Assert.Null(Ui.OpenForm("frmResults"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ContinueKeepsTheChosenAcronymsInTheLists()
        Ui.Run(
            Sub()
                ' CIA is not in the document, and its White List line is expected back unchanged.
                Ui.Write("Whitelist.txt", "CIA,Central Intelligence Agency" & vbCrLf & "NASA,National Air Show%%% Inc." & vbCrLf)
                Ui.Write("Blacklist.txt", "ABC" & vbCrLf)
                Ui.WriteSettings()
                Dim table As DataGridView = AnalysisTests.Analyze(AnalysisTests.Text)
                Dim nasa As Integer = AnalysisTests.Row(table, "NASA")
                table.Item("Addtodb", nasa).Value = "White List"
                table.Item("Addtoproj", nasa).Value = "Space"
                table.Item("Addtodb", AnalysisTests.Row(table, "FBI")).Value = "Black List"
                ' Continue_ ticks both NASA rows, so Space.txt, new here, also gets the White List
                ' definition, while Whitelist.txt only gains the document one.
                Continue_(table, 3)
                Assert.Equal("CIA,Central Intelligence Agency" & vbCrLf & "NASA,National Air Show%%% Inc.,National Aeronautics and Space Administration" & vbCrLf, Ui.Read("Whitelist.txt"))
                Assert.Equal("ABC" & vbCrLf & "FBI" & vbCrLf, Ui.Read("Blacklist.txt"))
                Assert.Equal("NASA,National Air Show%%% Inc.,National Aeronautics and Space Administration" & vbCrLf, Ui.Read("Space.txt"))
            End Sub)
    End Sub
End Class
