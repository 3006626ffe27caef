Imports ElreFen

Public Class HighlightTests

    ''' <summary>
    ''' Runs the analysis, cancels CIA, opens frmColor from btnHL and points at a swatch, clicking it
    ''' when pick is set; returns what the stand-in Word reported.
    ''' </summary>
    Private Shared Function Highlight(ByVal pick As Boolean) As String
        Dim table As DataGridView = AnalysisTests.Analyze("NASA works with FBI and CIA." & vbLf & "NASA and FBI again.")
        table.Item("AddRem", AnalysisTests.Row(table, "CIA")).Value = Cancel
        Ui.Forms.frmResults.btnHL.PerformClick()
        Dim swatch As PictureBox = Ui.Forms.frmColor.pbGreen
        Return Ui.WordReport(
            Sub()
                Ui.Raise(swatch, "OnMouseEnter", EventArgs.Empty)
                If pick Then
                    Ui.Raise(swatch, "OnClick", EventArgs.Empty)
                Else
                    Ui.Forms.frmColor.Close()
                End If
                Ui.Pump()
            End Sub)
    End Function

    <Fact>
    Public Sub ChosenColourHighlightsTheFirstInstanceOfEachAppliedAcronym()
        Ui.Run(Sub() Assert.Equal("Word: highlight wdGreen at 16-19: FBI" & Environment.NewLine & "Word: highlight wdGreen at 0-4: NASA" & Environment.NewLine, Highlight(True)))
    End Sub

    <Fact>
    Public Sub ClosingWithoutAColourHighlightsNothing()
        Ui.Run(Sub() Assert.Equal("", Highlight(False)))
    End Sub
End Class
