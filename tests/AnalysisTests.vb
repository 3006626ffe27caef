Imports ElreFen

Public Class AnalysisTests
    ''' <summary>
    ''' Two acronyms, each written after its spelled-out words, so the analysis finds both with a
    ''' definition; ContinueTests reuses this text.
    ''' </summary>
    Friend Const Text As String = "The National Aeronautics and Space Administration (NASA) works with the Federal Bureau of Investigation (FBI)."

    ''' <summary>
    ''' Opens the stand-in Word on the text, ended by a paragraph mark unless told otherwise, and
    ''' runs the analysis from frmStart.
    ''' </summary>
    Friend Shared Function Analyze(ByVal documentText As String, Optional ByVal ending As String = vbLf) As DataGridView
        Environment.SetEnvironmentVariable("WORD_DOCUMENT", Ui.Write("doc.txt", documentText & ending))
        Ui.LoadSettings()
        Ui.Forms.frmStart.Show()
        Ui.Forms.frmStart.btnAnalyze.PerformClick()
        Ui.Pump()
        ' The analysis turns the error page on once it reaches the document.
        openErrorPage = False
        Return Ui.Forms.frmResults.tblResults
    End Function

    ''' <summary>
    ''' Each row becomes Acronym=Definition/Source/ticked, for example FBI=Federal Bureau of
    ''' Investigation/Document/False. An empty Sel cell compares as False, and a row holding a
    ''' further definition of the acronym above has an empty Acronym.
    ''' </summary>
    Friend Shared Function Rows(ByVal table As DataGridView) As List(Of String)
        Dim all As New List(Of String)
        For r As Integer = 0 To table.RowCount - 1
            all.Add(table.Item("Acronym", r).Value & "=" & table.Item("Definition", r).Value & "/" & table.Item("Source", r).Value & "/" & (table.Item("Sel", r).Value = True))
        Next
        Return all
    End Function

    ''' <summary>
    ''' Only the first row of an acronym carries its name, so that row is returned, or -1 when the
    ''' acronym is absent.
    ''' </summary>
    Friend Shared Function Row(ByVal table As DataGridView, ByVal acronym As String) As Integer
        For r As Integer = 0 To table.RowCount - 1
            If table.Item("Acronym", r).Value = acronym Then Return r
        Next
        Return -1
    End Function

    <Fact>
    Public Sub AnalyzeFindsAcronymsAndTheirDefinitionsInTheDocument()
        Ui.Run(
            Sub()
                ' FBI comes before NASA, so rows are in alphabetical order, not document order,
                ' and document definitions start unticked.
                Assert.Equal({"FBI=Federal Bureau of Investigation/Document/False", "NASA=National Aeronautics and Space Administration/Document/False"}, Rows(Analyze(Text)))
                Assert.Equal("2 acronyms found", Ui.Forms.frmResults.lblAcr.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' A connecting word skipped before the fourth letter, a phrase found again for one acronym
    ''' before another of the same first letter, and a connecting word skipped in words that reach
    ''' the document's end.
    ''' </summary>
    <Theory>
    <InlineData("Alpha Beta Charlie of Delta Echo (ABCDE) was here.", vbLf, "ABCDE=Alpha Beta Charlie of Delta Echo/Document/False")>
    <InlineData("The Board of Directors (BD) met. The Board of Directors (BOD) met again.", vbLf, "BD=Board of Directors/Document/False|BOD=Board of Directors/Document/False")>
    <InlineData("We met the BDX today. Board of Directors", "", "BDX=//False")>
    Public Sub ConnectingWordsAreSkippedOncePerPhrase(ByVal documentText As String, ByVal ending As String, ByVal expected As String)
        Ui.Run(
            Sub()
                ' The expected rows are split on |; BDX=//False is an acronym found with no
                ' definition and no source.
                Assert.Equal(expected.Split("|"c), Rows(Analyze(documentText, ending)))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnalyzeWithNoDocumentOpenShowsTheErrorForm()
        Ui.Run(
            Sub()
                Environment.SetEnvironmentVariable("WORD_DOCUMENT", Path.Combine(Ui.Folder, "missing.txt"))
                Ui.LoadSettings()
                Ui.Forms.frmStart.Show()
                Ui.Forms.frmStart.btnAnalyze.PerformClick()
                Ui.Pump()
                Assert.NotNull(Ui.OpenForm("frmError"))
                Assert.Null(Ui.OpenForm("frmStart"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WhiteListAndProjectListDefinitionsJoinTheDocumentOnes()
        Ui.Run(
            Sub()
                ' %%% in a list file stands for a comma inside a definition, as the expected
                ' National Air Show, Inc. shows.
                Ui.Write("Whitelist.txt", "NASA,National Air Show%%% Inc." & vbCrLf)
                ' FBI is on the Black List, so it gets no row although the document holds it.
                Ui.Write("Blacklist.txt", "FBI" & vbCrLf)
                Ui.WriteSettings()
                Ui.Write("Space.txt", "NASA,National Aeronautics and Space Administration,Not A Space Agency" & vbCrLf)
                ' List definitions come ticked. The project definition that the document also
                ' holds gets both sources, Space and Document, split by vbCr. Each further
                ' definition sits on a row with an empty Acronym.
                Assert.Equal({"NASA=National Air Show, Inc./White List/True", "=National Aeronautics and Space Administration/Space" & vbCr & "Document/True", "=Not A Space Agency/Space/True"}, Rows(Analyze(Text)))
            End Sub)
    End Sub
End Class
