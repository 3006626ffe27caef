Imports System.IO

Partial Public Class frmResume

    Private strTemp, strTemp1, strTemp2 As String
    Private rgxExp As New System.Text.RegularExpressions.Regex(",")
    Private Leng, i, Temp1, Temp2, Temp3, Temp4, Temp5, Temp6 As Integer
    Private TempArray() As String
    Private gap As Integer
    Private DoneFlag As Boolean
    ''' <summary>
    ''' Holds DefMax + 1 entries, since the bound given is the upper index.
    ''' </summary>
    Private tempWhite(DefMax) As String
    Private AcronymExistFlag As Boolean
    Private AcronymCheckedFlag As Boolean
    Private FileName As String
    Private ArrayLength As Integer
    Private DisplayWeights(4, 2) As Short
    Private SelectedWeights As Short

    Public Sub New()
        InitializeComponent()
        ' Shown is wired here rather than with Handles.
        AddHandler Me.Shown, AddressOf frmResume_Shown
    End Sub

    ''' <summary>
    ''' The last step of the job: the Table of Acronyms goes into the Word document as chosen on
    ''' frmResults (Tbl_num), then the White List, the Black List and the project lists take the
    ''' acronyms chosen for them. Both forms then close, which ends the program.
    ''' </summary>
    Private Sub frmResume_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        errorNum = 379
        userMessage = "Failed to insert the Table of Acronyms"
        errorSeverity = 2
        Try
            lblDoc1.Text = frmResults.lblDoc.Text
            ' Stages: 0 the table, 1 its insertion, 2 the White List, 3 the Black List, 4 the
            ' project lists. Column 0 turns a stage on, column 1 is its weight and column 2 its
            ' share of the bar in percent, as in the analysis.
            DisplayWeights(0, 0) = 1
            DisplayWeights(1, 0) = If(Tbl_num = "3", 0, 1)
            DisplayWeights(2, 0) = If(Lite, 0, 1)
            DisplayWeights(3, 0) = If(Lite, 0, 1)
            DisplayWeights(4, 0) = If(Lite, 0, 1)
            DisplayWeights(0, 1) = 2
            DisplayWeights(1, 1) = 4
            DisplayWeights(2, 1) = 2
            DisplayWeights(3, 1) = 1
            DisplayWeights(4, 1) = 3
            SelectedWeights = 0
            For Temp1 = 0 To 4
                If DisplayWeights(Temp1, 0) = 1 Then SelectedWeights += DisplayWeights(Temp1, 1)
            Next
            For Temp1 = 0 To 4
                DisplayWeights(Temp1, 2) = If(DisplayWeights(Temp1, 0) = 1, (100 * DisplayWeights(Temp1, 1)) / SelectedWeights, 0)
            Next
            sbr3.Minimum = 0
            sbr3.Maximum = 100
            gap = 0

            '--------------------------------
            'The Table of Acronyms: each acronym marked Apply, with its ticked definitions
            '--------------------------------
            errorNum = 380
            AcrTable = "Table of Acronyms" & vbCr
            With frmResults.tblResults
                For Temp1 = 0 To .RowCount - 1
                    Application.DoEvents()
                    If .Item("AddRem", Temp1).Value Is Apply And .Item("Acronym", Temp1).Value <> Nothing Then
                        strTemp = .Item("Acronym", Temp1).Value
                        DoneFlag = False
                        For Each StrDefTemp In tickedDefinitions(Temp1)
                            ' Further definitions go on rows of their own under the acronym.
                            AcrTable = AcrTable & If(DoneFlag, "", strTemp) & vbTab & StrDefTemp & vbCr
                            DoneFlag = True
                        Next
                        If Not DoneFlag Then AcrTable = AcrTable & strTemp & vbTab & vbCr
                    End If
                Next
            End With
            showProgress(0)

            '--------------------------------
            'Insert it into the document: at its end (1), at the cursor (2) or not at all (3)
            '--------------------------------
            errorNum = 381
            userMessage = "Can't detect open Word document"
            If Tbl_num <> "3" Then
                attachWord()
                errorNum = 382
                userMessage = "Failed to insert the Table of Acronyms"
                If Tbl_num = "2" Then
                    objWord.Selection.InsertAfter(AcrTable)
                Else
                    ' A new paragraph keeps the table apart from the last line of the document.
                    objRange = oDoc.Range()
                    objRange.InsertAfter(vbCr & AcrTable)
                    objRange = Nothing
                End If
            End If
            showProgress(1)

            If Not Lite Then
                '--------------------------------
                'The White List and the Black List
                '--------------------------------
                errorNum = 383
                userMessage = "Failed to update White List"
                mergeList(WLloc & "\Whitelist.txt", "Addtodb", "White List")
                showProgress(2)

                errorNum = 384
                userMessage = "Failed to update Black List"
                FileName = BLloc & "\Blacklist.txt"
                If File.Exists(FileName) Then
                    BLfromFile = Split(File.ReadAllText(FileName), vbCrLf)
                Else
                    BLfromFile = New String() {}
                End If
                BLfromtable = New String() {}
                With frmResults.tblResults
                    For Temp1 = 0 To .RowCount - 1
                        strTemp = .Item("Acronym", Temp1).Value
                        If .Item("Addtodb", Temp1).Value = "Black List" And strTemp <> Nothing Then
                            If Array.IndexOf(BLfromFile, strTemp) < 0 And Array.IndexOf(BLfromtable, strTemp) < 0 Then
                                ReDim Preserve BLfromtable(BLfromtable.Length)
                                BLfromtable(BLfromtable.GetUpperBound(0)) = strTemp
                            End If
                        End If
                    Next
                End With
                ' Blacklist.txt holds one acronym a line, each ended by CR LF.
                If BLfromtable.Length > 0 Then
                    strTemp1 = Join(BLfromFile, vbCrLf)
                    If strTemp1 <> "" And Not strTemp1.EndsWith(vbCrLf) Then strTemp1 = strTemp1 & vbCrLf
                    File.WriteAllText(FileName, strTemp1 & Join(BLfromtable, vbCrLf) & vbCrLf)
                End If
                showProgress(3)

                '--------------------------------
                'The project lists
                '--------------------------------
                errorNum = 385
                userMessage = "Failed to update Project List"
                For Temp3 = 0 To NumOfProj - 1
                    Application.DoEvents()
                    If Projects(0, Temp3) <> Nothing Then
                        mergeList(Projects(2, Temp3) & "\" & Projects(0, Temp3) & ".txt", "Addtoproj", Projects(0, Temp3))
                    End If
                Next
                showProgress(4)
            End If

            errorNum = 386
            sbr3.Value = 100
            sbr4.Text = "100%"
            Application.DoEvents()
            Me.Close()
            ' frmResults' closing handlers end the program, after the auto-backup where it is on.
            frmResults.Close()
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the bar by the share of the stage just done; gap keeps the running total.
    ''' </summary>
    Private Sub showProgress(ByVal stage As Integer)
        gap = Math.Min(gap + DisplayWeights(stage, 2), 100)
        sbr3.Value = gap
        sbr4.Text = gap.ToString() + "%"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The definitions of the acronym on the row that are ticked and have text; they stand on its
    ''' own row and the rows below it up to frmResults.lastDefinitionRow.
    ''' </summary>
    Private Function tickedDefinitions(ByVal row As Integer) As List(Of String)
        Dim ticked As New List(Of String)
        With frmResults.tblResults
            For Temp2 = row To frmResults.lastDefinitionRow(row)
                If .Item("Sel", Temp2).Value = True And .Item("Definition", Temp2).Value <> Nothing Then ticked.Add(.Item("Definition", Temp2).Value)
            Next
        End With
        Return ticked
    End Function

    ''' <summary>
    ''' Merges the acronyms whose choice in the column is listName, with their ticked definitions,
    ''' into a list file in the White List format: the acronym, then its definitions, comma
    ''' separated, a comma inside a definition written as "%%%". An acronym already listed gets only
    ''' the definitions its line lacks; a new acronym is added only with at least one definition.
    ''' </summary>
    Private Sub mergeList(ByVal FileName As String, ByVal column As String, ByVal listName As String)
        If File.Exists(FileName) Then
            TempArray = Split(File.ReadAllText(FileName), vbCrLf)
        Else
            TempArray = New String() {}
        End If
        Dim lines As New List(Of String)
        For Each strTemp2 In TempArray
            If strTemp2 <> "" Then lines.Add(strTemp2)
        Next
        DoneFlag = False
        With frmResults.tblResults
            For Temp1 = 0 To .RowCount - 1
                Application.DoEvents()
                strTemp = .Item("Acronym", Temp1).Value
                If .Item(column, Temp1).Value = listName And strTemp <> Nothing Then
                    AcronymExistFlag = False
                    For Temp4 = 0 To lines.Count - 1
                        If Split(lines(Temp4), ",")(0) = strTemp Then
                            AcronymExistFlag = True
                            Exit For
                        End If
                    Next
                    If Not AcronymExistFlag Then
                        lines.Add(strTemp)
                        Temp4 = lines.Count - 1
                    End If
                    For Each StrDefTemp In tickedDefinitions(Temp1)
                        StrDefTemp = rgxExp.Replace(StrDefTemp, "%%%")
                        tempWhite = Split(lines(Temp4), ",")
                        ' The analysis reads at most DefMax definitions for an acronym.
                        AcronymCheckedFlag = Array.IndexOf(tempWhite, StrDefTemp, 1) > 0
                        If Not AcronymCheckedFlag And tempWhite.GetUpperBound(0) < DefMax Then
                            lines(Temp4) = lines(Temp4) & "," & StrDefTemp
                            DoneFlag = True
                        End If
                    Next
                    ' A new list line needs at least one definition.
                    If Not AcronymExistFlag And lines(Temp4) = strTemp Then lines.RemoveAt(Temp4)
                End If
            Next
        End With
        If DoneFlag Then
            File.WriteAllText(FileName, Join(lines.ToArray(), vbCrLf) & vbCrLf)
        End If
    End Sub

End Class
