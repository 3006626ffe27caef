''' <summary>
''' Lets the user pick a Word highlight colour from a grid of swatches and applies it to the
''' document when the form closes. Pointing at a swatch stores its Word colour index in HLColor and
''' moves one shared frame picture over that swatch, while the No highlight swatch has a frame of
''' its own. Clicking a swatch or a frame sets HighLight and closes the form. All Word work waits
''' for the FormClosing handler, so the colour that counts is the one last pointed at before the
''' click.
''' </summary>
Public Class frmColor
    ''' <summary>
    ''' Holds the last colour pointed at. No click handler sets it, so FormClosing uses whichever
    ''' swatch the pointer entered most recently.
    ''' </summary>
    Dim HLColor As Word.WdColorIndex
    ''' <summary>
    ''' Becomes True only from a swatch or frame click. Closing the form any other way leaves it
    ''' False, and the highlight loop is skipped.
    ''' </summary>
    Dim HighLight As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Wired here rather than with Handles. It runs on every close, including the Me.Close
        ' calls in the click handlers, and that is where HighLight is read.
        AddHandler FormClosing, AddressOf frmColor_FormClosing
    End Sub

    ''' <summary>
    ''' With a colour chosen, the first instance in the Word document of each acronym marked Apply
    ''' in the results table gets it (wdNoHighlight takes a highlight away). Closing without a
    ''' choice leaves the document as it is.
    ''' </summary>
    Private Sub frmColor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Sets the shared error number, message and severity before any Word call, so the Catch
        ' below reports this operation through treatError.
        errorNum = 348 : userMessage = "Failed to highlight the acronyms" : errorSeverity = 3
        Try
            If HighLight Then
                ' Word must be attached before findFirstInstance and objRange are used below.
                attachWord()
                ' Word is brought into view unless the results table has a monitor of its own.
                If Not TwoMonitors Then frmResults.WindowState = FormWindowState.Minimized
                With frmResults.tblResults
                    For i As Integer = 0 To .RowCount - 1
                        ' Lets the forms repaint and take input between rows, since each counted
                        ' row means a search in Word.
                        Application.DoEvents()
                        ' A row counts only when its AddRem cell holds the very Apply object and
                        ' its Acronym cell has a value. Is compares references here, not text. All
                        ' other rows are passed over.
                        If .Item("AddRem", i).Value Is Apply And .Item("Acronym", i).Value <> Nothing Then
                            If findFirstInstance(.Item("Acronym", i).Value) Then
                                ' The colour goes on objRange as it stands after a True result
                                ' from the search just made. When the search returns False, the
                                ' row is left untouched.
                                objRange.HighlightColorIndex = HLColor
                            End If
                        End If
                    Next
                End With
                ' Drops the reference to the last range once every row is done. An exception skips
                ' this line.
                objRange = Nothing
            End If
        Catch ex As Exception
            ' The Try wraps the whole loop, so one failing row ends it and the rows after it get
            ' no highlight.
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both hover frames start hidden and disabled, so none shows until the pointer enters a
    ''' swatch.
    ''' </summary>
    Private Sub frmColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pbBG.Enabled = False
        pbBG.Visible = False
        pbWbg.Enabled = False
        pbWbg.Visible = False

    End Sub

    ''' <summary>
    ''' Each swatch click only commits the choice; the colour itself was stored by the matching
    ''' MouseEnter.
    ''' </summary>
    Private Sub pbYellow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbYellow.Click
        HighLight = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Every coloured swatch hides pbWbg first, so the No highlight frame and pbBG never show
    ''' together.
    ''' </summary>
    Private Sub pbYellow_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbYellow.MouseEnter
        HLColor = Word.WdColorIndex.wdYellow
        pbWbg.Enabled = False
        pbWbg.Visible = False
        ' pbBG is one frame moved between swatches. Columns sit at x 8, 56, 104 and 152, and rows
        ' at y 56, 104 and 152, 48 pixels apart, so Yellow is column 1, row 1.
        pbBG.Location = New Point(8, 56)
        pbBG.Enabled = True
        pbBG.Visible = True

        ' The tooltip text is set again on every entry with the colour's display name.
        ToolTip1.SetToolTip(pbYellow, "Yellow")
    End Sub

    Private Sub pbBrightGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbBrightGreen.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbBrightGreen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbBrightGreen.MouseEnter
        HLColor = Word.WdColorIndex.wdBrightGreen
        pbWbg.Enabled = False
        pbWbg.Visible = False
        ' Bright Green sits at column 2, row 1.
        pbBG.Location = New Point(56, 56)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbBrightGreen, "Bright Green")
    End Sub

    Private Sub pbTurq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbTurq.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbTurq_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbTurq.MouseEnter
        HLColor = Word.WdColorIndex.wdTurquoise
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(104, 56)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbTurq, "Turquoise")
    End Sub

    Private Sub pbPink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPink.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbPink_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbPink.MouseEnter
        HLColor = Word.WdColorIndex.wdPink
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(152, 56)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbPink, "Pink")
    End Sub

    Private Sub pbRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbRed.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbRed_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRed.MouseEnter
        HLColor = Word.WdColorIndex.wdRed
        pbWbg.Enabled = False
        pbWbg.Visible = False
        ' Red starts the second row at (8, 104).
        pbBG.Location = New Point(8, 104)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbRed, "Red")
    End Sub

    Private Sub pbTeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbTeal.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbTeal_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbTeal.MouseEnter
        HLColor = Word.WdColorIndex.wdTeal
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(56, 104)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbTeal, "Teal")
    End Sub

    Private Sub pbGreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGreen.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbGreen_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbGreen.MouseEnter
        HLColor = Word.WdColorIndex.wdGreen
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(104, 104)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbGreen, "Green")
    End Sub

    Private Sub pbBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbBlue.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbBlue_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbBlue.MouseEnter
        HLColor = Word.WdColorIndex.wdBlue
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(152, 104)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbBlue, "Blue")
    End Sub

    Private Sub pbDarkYellow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDarkYellow.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbDarkYellow_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbDarkYellow.MouseEnter
        HLColor = Word.WdColorIndex.wdDarkYellow
        pbWbg.Enabled = False
        pbWbg.Visible = False
        ' Dark Yellow starts the third row; Black at (152, 152) ends the grid.
        pbBG.Location = New Point(8, 152)
        pbBG.Enabled = True
        pbBG.Visible = True

        ToolTip1.SetToolTip(pbDarkYellow, "Dark Yellow")
    End Sub

    Private Sub pbGray50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGray50.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbGray50_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbGray50.MouseEnter
        HLColor = Word.WdColorIndex.wdGray50
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(56, 152)
        pbBG.Enabled = True
        pbBG.Visible = True

        ToolTip1.SetToolTip(pbGray50, "Gray 50%")
    End Sub

    Private Sub pbGray25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGray25.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbGray25_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbGray25.MouseEnter
        HLColor = Word.WdColorIndex.wdGray25
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(104, 152)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbGray25, "Gray 25%")
    End Sub

    Private Sub pbBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbBlack.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbBlack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbBlack.MouseEnter
        HLColor = Word.WdColorIndex.wdBlack
        pbWbg.Enabled = False
        pbWbg.Visible = False
        pbBG.Location = New Point(152, 152)
        pbBG.Enabled = True
        pbBG.Visible = True
        ToolTip1.SetToolTip(pbBlack, "Black")
    End Sub

    ''' <summary>
    ''' No highlight commits the same way as the coloured swatches.
    ''' </summary>
    Private Sub pbNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbNone.Click
        HighLight = True
        Me.Close()
    End Sub

    Private Sub pbNone_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbNone.MouseEnter
        ' Choosing this swatch clears an existing highlight rather than adding one.
        HLColor = Word.WdColorIndex.wdNoHighlight
        ' This swatch uses pbWbg instead of the moving pbBG, so pbBG is hidden first to keep only
        ' one frame on screen.
        pbBG.Enabled = False
        pbBG.Visible = False
        pbWbg.Enabled = True
        pbWbg.Visible = True

        ToolTip1.SetToolTip(pbNone, "No highlight")
    End Sub

    ''' <summary>
    ''' The frame sits over the swatch and catches its clicks, so a click on it must commit the
    ''' choice just as the swatch would.
    ''' </summary>
    Private Sub pbBG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbBG.Click
        HighLight = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaving the frame means leaving the swatch under it, so the frame hides. HLColor keeps the
    ''' last colour until another swatch is entered.
    ''' </summary>
    Private Sub pbBG_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbBG.MouseLeave
        pbBG.Enabled = False
        pbBG.Visible = False
    End Sub

    ''' <summary>
    ''' Commits the No highlight choice when the click lands on its frame rather than on the swatch.
    ''' </summary>
    Private Sub pbWbg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbWbg.Click
        HighLight = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hides the No highlight frame once the pointer moves off it, leaving HLColor as it was.
    ''' </summary>
    Private Sub pbWbg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbWbg.MouseLeave
        pbWbg.Enabled = False
        pbWbg.Visible = False
    End Sub

End Class
