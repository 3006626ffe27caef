' Runs the whole acronym analysis behind the Analyze button. It attaches to a running Word
' instance through COM, reads the active document's text, turns line breaks and unwanted
' characters into a padded Chr(191) marker, and splits what remains into WordsList. Qualifying
' words are filed as acronyms into AcrArray, in 100-slot buckets keyed by first letter.
' Definitions are then attached from the white list file, from enabled project lists (built-in
' ones XOR-decoded) and from document phrases whose word initials spell the acronym.
' DisplayWeights divides the progress bar among the enabled stages, and errorNum, userMessage and
' errorSeverity track the current stage for treatError.
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class frmStart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs synchronously on the UI thread; the Application.DoEvents calls throughout keep the
    ''' window and progress bar repainting during long loops. Stage order matters: Source must be
    ''' fully normalized before it is split, and every acronym must be in AcrArray before any
    ''' definition search. The white list is applied before project lists, because project matching
    ''' compares against definitions already stored. On success frmResults is shown and this form is
    ''' hidden; errors not handled locally reach the outer Catch.
    ''' </summary>
    Private Sub btnAnalyze_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click
        Try
            ' errorNum, userMessage and errorSeverity describe the stage now running. Each stage
            ' resets them, so the outer Catch passes the most recent values to treatError.
            errorNum = 1
            userMessage = ""
            errorSeverity = 2
            ' matchCount and strTemp6 are the only locals. Every other variable used here is
            ' declared outside this method, so values such as Temp1, letter or AcrLengTemp carry
            ' over between stages and are still set after a GoTo jumps out of a loop.
            Dim matchCount As Integer
            Dim strTemp6 As String
            'first use settings
            If FirstUse Then
                ' FirstUse is cleared before the settings are saved, so the flag written through
                ' updateSettingsFile is already False; the other arguments pass the current
                ' settings values.
                FirstUse = False
                updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)
            End If
            ' The menu and Analyze button stay hidden for the rest of the run. Because DoEvents
            ' lets clicks through, this keeps a second analysis from being started while this one
            ' is still running.
            MenuStrip1.Visible = False
            btnAnalyze.Visible = False
            lblAnalyze.Visible = True
            lblDoc.Visible = True
            stsStrip.Visible = True

            ' sbr1 runs from 0 to 100 and sbr2 repeats its value as text. Every later update
            ' either sets a fixed percentage or adds a stage share and clamps at 100, because
            ' assigning a Value above Maximum raises an error.
            sbr1.Minimum = 0
            sbr1.Maximum = 100
            sbr1.Value = 1
            sbr2.Text = "1%"

            errorNum = 2
            userMessage = ""
            errorSeverity = 1
            ' openErrorPage stays False until the document name has been read and is True from
            ' then on; it is passed to treatError along with the other stage fields.
            openErrorPage = False

            'get object pointer to open word document
            Try
                ' GetActiveObject attaches to a Word instance that is already running and raises
                ' an error when none is registered. In that case a message is shown, the reference
                ' is dropped and the application restarts. Exit Sub ends this handler, so no code
                ' below ever runs without objWord.
                objWord = Marshal.GetActiveObject("Word.Application")
            Catch
                MessageBox.Show("ElreFen can't detect open Word document." + Chr(13) + "If the document is open, please restart your PC." + Chr(13) + Chr(13) + "If the problem persists, please contact our technical support:" + Chr(13) + "support@helpdesk.example", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                objWord = Nothing
                Application.Restart()
                Exit Sub
            End Try

            ' Get the active document.
            Try
                ' ActiveDocument raises an error when Word is running with no document open. The
                ' handler then maps Word's version string to a release label in MSWordVersion,
                ' releases both COM references, shows frmError and hides this form instead of
                ' restarting.
                oDoc = objWord.ActiveDocument
            Catch exDoc As Exception
                Dim A As String
                Try
                    ' Reading Version sits in its own empty Try, so a second COM failure still
                    ' lets frmError open; MSWordVersion then keeps its previous value. Any version
                    ' string not listed falls to Case Else.
                    A = objWord.Version
                    Select Case A
                        Case "7.0"
                            MSWordVersion = "97"
                        Case "8.0"
                            MSWordVersion = "98"
                        Case "9.0"
                            MSWordVersion = "2000"
                        Case "10.0"
                            MSWordVersion = "2002"
                        Case "11.0"
                            MSWordVersion = "2003"
                        Case "12.0"
                            MSWordVersion = "2007"
                        Case "14.0"
                            MSWordVersion = "2010"
                        Case Else
                            MSWordVersion = "Not able to get"
                    End Select
                Catch
                End Try
                objWord = Nothing
                oDoc = Nothing
                frmError.Show()
                Me.Visible = False
                Exit Sub
            End Try

            errorNum = 3
            userMessage = ""
            errorSeverity = 3
            Try
                ' Reading Name is the first call made on the document itself. If it fails, the
                ' references are released, a message is shown and the application restarts, just
                ' as when no Word instance is found.
                doc = oDoc.Name
            Catch ex As Exception
                MessageBox.Show("ElreFen can't access the Word document." + Chr(13) + "It may be blocked by your Antivirus Software" + Chr(13) + "Please disable the Antivirus and try again." + Chr(13) + Chr(13) + "If the problem persists, please contact our technical support:" + Chr(13) + "support@helpdesk.example", AppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                objWord = Nothing
                oDoc = Nothing
                doc = Nothing
                Application.Restart()
                Exit Sub
            End Try

            openErrorPage = True
            ' Names longer than 38 characters are shortened for the label: the first 21 and last
            ' 12 characters joined by five dots make exactly 38. A 50-character name, for example,
            ' shows characters 1–21, the dots, then characters 39–50. Further on in this method,
            ' doc is used only for display.
            Leng = Len(doc)
            If Leng > 38 Then
                strTemp = Strings.Left(doc, 21)
                strTemp1 = Strings.Right(doc, 12)
                doc = strTemp + "....." + strTemp1
            End If
            lblDoc.Text = doc

            errorNum = 4
            userMessage = ""
            errorSeverity = 1
            'Get content from the selected document
            objRange = oDoc.Range()
            ' Range() without arguments covers the whole document, so Source receives its full
            ' text as one string. The range reference is dropped at once because only the string
            ' is needed from here on.
            Source = objRange.Text
            objRange = Nothing

            ' Until the stage weights exist, the bar moves in fixed steps from 1% to 9%.
            sbr1.Value = 4
            sbr2.Text = "4%"

            errorNum = 5
            'We need only one ASCII 191 when any document has ASCII 13+10 or 13 in a row
            Source = Replace(Source, Chr(13) + Chr(10), " " + Chr(191) + " ")
            ' Bare CR is replaced only after all CRLF pairs are gone, so a CRLF yields one marker
            ' rather than one for the CR plus a leftover LF.
            Source = Replace(Source, Chr(13), " " + Chr(191) + " ")

            errorNum = 6
            'Remplace all not needed chars with ASCII 191
            'First removal not needed ASCII-s from 1 to 31 - non-printed chars
            For Temp1 = 0 To 31
                Application.DoEvents()
                ' Chr converts each code through the system ANSI code page. Codes 0–31 are the
                ' control characters, so this pass also removes tabs and any lone LF.
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            ' After all eleven passes, the characters below code 192 that survive are the space,
            ' letters, digits, code 160 and the six characters later listed in SpecialChars.
            ' Digits and those six are removed further down only when their options are off.
            sbr1.Value = 5
            sbr2.Text = "5%"
            'Second removal not needed ASCII-s from 33 to 37
            For Temp1 = 33 To 37
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            'Third removal not needed ASCII-s from 39 to 44
            For Temp1 = 39 To 44
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            'Fourth removal not needed ASCII-s 46
            For Temp1 = 46 To 46
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            sbr1.Value = 6
            sbr2.Text = "6%"
            'Fifth removal not needed ASCII-s from 58 to 64
            For Temp1 = 58 To 64
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            'Sixth removal not needed ASCII-s from 91 to 91
            For Temp1 = 91 To 91
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            'Seventh removal not needed ASCII-s from 93 to 94
            For Temp1 = 93 To 94
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            'Eighth removal not needed ASCII-s only 96
            For Temp1 = 96 To 96
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            sbr1.Value = 7
            sbr2.Text = "7%"
            'Ninth removal not needed ASCII-s from 123 to 159
            For Temp1 = 123 To 159
                Application.DoEvents()
                ' Codes 128–159 depend on the active ANSI code page, so exactly which characters
                ' this pass removes varies with system settings.
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            sbr1.Value = 8
            sbr2.Text = "8%"
            'Tenth removal not needed ASCII-s from 161 to 174
            For Temp1 = 161 To 174
                Application.DoEvents()
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            'Eleventh removal not needed ASCII-s from 176 to 191
            For Temp1 = 176 To 191
                Application.DoEvents()
                ' Chr(191) falls in this range, so markers already in Source are replaced by
                ' themselves with extra spaces. That only adds empty pieces, which the split
                ' discards.
                strTemp = Chr(Temp1)
                Source = Replace(Source, strTemp, " " + Chr(191) + " ")
            Next
            sbr1.Value = 8
            sbr2.Text = "8%"

            ' SpecialChars hold the joining characters the passes above left in the text. With
            ' UseSecialChars off they are turned into markers. Either way a word may not start or
            ' end with one; with the option on, one of them inside an acronym may be skipped
            ' during the definition search.
            SpecialChars(0) = "&"
            SpecialChars(1) = "-"
            SpecialChars(2) = "/"
            SpecialChars(3) = "\"
            SpecialChars(4) = "_"
            ' Code 175 is listed because the tenth and eleventh passes stop at 174 and resume at
            ' 176, so it survives like the other five characters.
            SpecialChars(5) = Chr(175) 'macron

            ' A definition phrase never starts on one of these FirstWords. All word lists here are
            ' compared with lowercased words, so their entries must stay lowercase.
            FirstWords(0) = "and"
            FirstWords(1) = "an"
            FirstWords(2) = "are"
            FirstWords(3) = "is"
            FirstWords(4) = "am"
            FirstWords(5) = "be"

            ' LastWords are words a definition phrase may not end on; a complete phrase whose
            ' final word is in this list is dropped rather than stored.
            LastWords(0) = "the"
            LastWords(1) = "an"
            LastWords(2) = "at"
            LastWords(3) = "in"
            LastWords(4) = "on"
            LastWords(5) = "of"
            LastWords(6) = "for"
            LastWords(7) = "from"
            LastWords(8) = "with"
            LastWords(9) = "to"
            LastWords(10) = "and"
            LastWords(11) = "are"
            LastWords(12) = "is"
            LastWords(13) = "am"
            LastWords(14) = "will"
            LastWords(15) = "shall"
            LastWords(16) = "which"
            LastWords(17) = "that"
            LastWords(18) = "than"
            LastWords(19) = "by"
            LastWords(20) = "between"
            LastWords(21) = "beqause"

            ' A word from ConnectingWords1 may sit between the words of a definition without
            ' supplying a letter. An article from ConnectingWords2 may follow it, so a group such
            ' as 'of the' is skipped as a whole. Both lists are used only when UseArticles is on.
            ConnectingWords1(0) = "a"
            ConnectingWords1(1) = "the"
            ConnectingWords1(2) = "an"
            ConnectingWords1(3) = "at"
            ConnectingWords1(4) = "in"
            ConnectingWords1(5) = "on"
            ConnectingWords1(6) = "of"
            ConnectingWords1(7) = "over"
            ConnectingWords1(8) = "for"
            ConnectingWords1(9) = "from"
            ConnectingWords1(10) = "with"
            ConnectingWords1(11) = "to"
            ConnectingWords1(12) = "and"
            ConnectingWords1(13) = "by"

            ConnectingWords2(0) = "a"
            ConnectingWords2(1) = "an"
            ConnectingWords2(2) = "the"

            errorNum = 7
            userMessage = ""
            errorSeverity = 3
            'Definition of weights arrays

            'General weights
            DisplayWeights(0, 0) = 1
            ' DisplayWeights has one row per progress stage. Column 0 is 1 when the stage is
            ' enabled, column 1 holds its relative weight and column 2 its computed share of 100.
            ' Rows 0–3, 7 and 12 are always enabled. Rows 4 and 8 follow BL, rows 5 and 9 follow
            ' WL, rows 6 and 10 follow the project list, and row 11 follows DS.
            DisplayWeights(1, 0) = 1
            DisplayWeights(2, 0) = 1
            DisplayWeights(3, 0) = 1

            If BL Then
                DisplayWeights(4, 0) = 1
                DisplayWeights(8, 0) = 1
            Else
                DisplayWeights(4, 0) = 0
                DisplayWeights(8, 0) = 0
            End If
            If WL Then
                DisplayWeights(5, 0) = 1
                DisplayWeights(9, 0) = 1
            Else
                DisplayWeights(5, 0) = 0
                DisplayWeights(9, 0) = 0
            End If
            ' The project stages count as enabled whenever the first project slot has a name, even
            ' if that project itself is switched off.
            If Projects(0, 0) <> "" Then
                DisplayWeights(6, 0) = 1
                DisplayWeights(10, 0) = 1
            Else
                DisplayWeights(6, 0) = 0
                DisplayWeights(10, 0) = 0
            End If

            DisplayWeights(7, 0) = 1
            If DS Then
                DisplayWeights(11, 0) = 1
            Else
                DisplayWeights(11, 0) = 0
            End If
            DisplayWeights(12, 0) = 1

            'Weights
            DisplayWeights(0, 1) = 1 'Search text for phrases not containing acronyms
            DisplayWeights(1, 1) = 3 'Search text for phrases containing acronyms
            DisplayWeights(2, 1) = 4 'Search text for All Words in case-sensitivity 
            DisplayWeights(3, 1) = 1 'Phase 1. Search text for phrases not containing acronyms
            DisplayWeights(4, 1) = 3 'Search for the unwanted only acronym-matched phrases
            DisplayWeights(5, 1) = 5 'Search for the wanted only acronym-matched phrases
            DisplayWeights(6, 1) = 19 'Search for the wanted only acronym-matched phrases from project lists
            DisplayWeights(7, 1) = 4 'Phase 2. Pseudo new definitions detection
            DisplayWeights(8, 1) = 5 'Search for the unwanted only acronym-matched phrases 
            DisplayWeights(9, 1) = 5 'Search for the unwanted only acronym-matched phrases from white list
            DisplayWeights(10, 1) = 11 'Search for the wanted only acronym-matched phrases from project lists
            DisplayWeights(11, 1) = 27 'Search for known definitions in the text
            DisplayWeights(12, 1) = 13 'Results

            ' SelectedWeights adds up the weights of enabled rows, and disabled rows have their
            ' weights zeroed. With every option on the sum is 1+3+4+1+3+5+19+4+5+5+11+27+13 = 101.
            ' With black list, white list, projects and definition search all off it is
            ' 1+3+4+1+4+13 = 26. It is never zero, since six rows are always enabled.
            SelectedWeights = 0
            For Temp1 = 0 To 12
                Application.DoEvents()
                If DisplayWeights(Temp1, 0) = 1 Then
                    SelectedWeights = SelectedWeights + DisplayWeights(Temp1, 1)
                Else
                    DisplayWeights(Temp1, 1) = 0
                End If
            Next

            ' Each enabled row's share is 100 × weight / SelectedWeights, so the shares of enabled
            ' rows total 100. With everything on, the definition search gets 100 × 27 / 101 ≈ 26.7
            ' and the results row gets 100 × 13 / 101 ≈ 12.9. With the minimal set, the results
            ' row gets 1300 / 26 = 50.
            For Temp1 = 0 To 12
                Application.DoEvents()
                If DisplayWeights(Temp1, 0) = 1 Then
                    DisplayWeights(Temp1, 2) = (100 * DisplayWeights(Temp1, 1)) / SelectedWeights
                End If
            Next
            sbr1.Value = 9
            sbr2.Text = "9%"


            errorNum = 8
            userMessage = "Failed to read Black List"
            errorSeverity = 2
            ' BLfromFile is cut to one element before reading, so the black-list scan later always
            ' has an array to walk, even when the option is off or the file is missing.
            ReDim Preserve BLfromFile(0)
            If BL Then
                ' The black list is Blacklist.txt inside the BLloc folder, with one entry per
                ' CRLF-separated line; entries are later compared with whole words.
                If File.Exists(BLloc + "\Blacklist.txt") Then
                    Try
                        ' Using disposes the reader even when ReadToEnd fails, so the file is not
                        ' left open.
                        Using objReader As New IO.StreamReader(BLloc + "\Blacklist.txt")
                            Contents = objReader.ReadToEnd()
                        End Using
                        ' Splitting on vbCrLf leaves a trailing empty entry when the file ends
                        ' with a line break; no stored word is empty, so that entry never matches.
                        BLfromFile = Split(Contents, vbCrLf)
                        Contents = Nothing
                    Catch ex As Exception
                        ' A read error is shown but does not stop the analysis; the run continues
                        ' with whatever BLfromFile holds.
                        MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
                    End Try
                End If
            End If

            ' Progress moves on by the black-list share whether or not a list was read, clamped at
            ' 100.
            If sbr1.Value + DisplayWeights(4, 2) >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbr1.Value + DisplayWeights(4, 2)
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"

            errorNum = 9
            userMessage = "Failed to read White List"
            errorSeverity = 2
            If WL Then
                ' WLfromFile is a (field, line) table: field 0 of a line is the acronym and fields
                ' 1 to DefMax are its definitions. Lines are the last dimension because ReDim
                ' Preserve can only resize the last dimension of an array.
                ReDim Preserve WLfromFile(DefMax, 0)
                If File.Exists(WLloc + "\Whitelist.txt") Then
                    Try
                        Using objReader As New IO.StreamReader(WLloc + "\Whitelist.txt")
                            Contents = objReader.ReadToEnd()
                        End Using
                        TempArray = Split(Contents, vbCrLf)

                        ' One column is made per line. A file ending with a line break yields a
                        ' final empty line from Split, which leaves a column whose acronym is
                        ' empty and so never matches.
                        ReDim Preserve WLfromFile(DefMax, TempArray.GetUpperBound(0))
                        For Temp1 = 0 To TempArray.GetUpperBound(0)
                            Application.DoEvents()
                            ' Fields are split on commas, so 'ABC,Alpha Beta Cell,Another' gives
                            ' field 0 'ABC' and the definitions 'Alpha Beta Cell' and 'Another'; a
                            ' definition cannot contain a comma. A line with more than DefMax + 1
                            ' fields raises an index error, which the Catch reports, and later
                            ' lines are not loaded.
                            TempArray1 = Split(TempArray(Temp1), ",")
                            For Temp2 = 0 To TempArray1.GetUpperBound(0)
                                Application.DoEvents()
                                WLfromFile(Temp2, Temp1) = TempArray1(Temp2)
                            Next
                        Next
                        Contents = Nothing
                        TempArray = Nothing
                        TempArray1 = Nothing
                    Catch ex As Exception
                        MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
                    End Try
                End If
            End If
            If sbr1.Value + DisplayWeights(5, 2) >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbr1.Value + DisplayWeights(5, 2)
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"

            ' sbrTempValue saves the bar before project loading. Built-in files bump the bar by
            ' one each while they decode, but the update after loading restarts from this saved
            ' value, so those bumps only show activity.
            sbrTempValue = sbr1.Value
            errorNum = 10
            userMessage = "Failed to read Project List"
            errorSeverity = 2
            ' When Lite is True, project lists are neither loaded here nor searched later.
            If Lite = False Then
                ' PRJfromFile is indexed (project, field, line), with the same field layout as
                ' WLfromFile. All projects share the line dimension, which is reset to one line
                ' here and widened to the longest file read; rows past a shorter project's own
                ' lines stay empty.
                ReDim Preserve PRJfromFile(NumOfProj - 1, DefMax, 0)

                For Temp3 = 0 To NumOfProj - 1
                    ' PRJfromFile_UpperBound ends as the last line index loaded for each project;
                    ' -1 means nothing was loaded.
                    PRJfromFile_UpperBound(Temp3) = -1
                    ' Projects keeps the name in row 0, '1' in row 1 when the project is enabled,
                    ' and the folder in row 2. Only named, enabled projects are read.
                    If Projects(0, Temp3) <> "" And Projects(1, Temp3) = "1" Then
                        builtIn = False
                        ' A project named in column 0 of BuiltInProjects is read from an encoded
                        ' .dat file; any other project is read from a plain .txt file. Both files
                        ' are named after the project and sit in its folder.
                        For Temp9 = 0 To BuiltInProjects.GetUpperBound(0)
                            Application.DoEvents()
                            If Projects(0, Temp3) = BuiltInProjects(Temp9, 0) Then
                                builtIn = True
                                Exit For
                            End If
                        Next

                        If builtIn Then
                            FileName = Projects(2, Temp3) + "\" + Projects(0, Temp3) + ".dat"
                        Else
                            FileName = Projects(2, Temp3) + "\" + Projects(0, Temp3) + ".txt"
                        End If

                        errorNum = 11
                        ' A missing file is skipped without a message.
                        If File.Exists(FileName) Then
                            Try
                                Using objReader As New IO.StreamReader(FileName)
                                    Contents = objReader.ReadToEnd()
                                End Using
                                ' ArrayLength is the current line capacity. The array is widened
                                ' only when this file has more lines than that.
                                ArrayLength = PRJfromFile.GetUpperBound(2)
                                TempArray = Split(Contents, vbCrLf)

                                errorNum = 12
                                If builtIn Then
                                    ' Each line of a built-in file is a run of two-digit hex
                                    ' bytes. The key is OriginalKey repeated and then cut to the
                                    ' line's byte count, and byte n is XORed with the code of key
                                    ' character n. For a 10-character line of 5 bytes and a
                                    ' 3-character key, the key grows to 6 characters and is then
                                    ' cut back to 5.
                                    For i = 0 To TempArray.GetUpperBound(0)
                                        Application.DoEvents()
                                        Output = Nothing
                                        ' InputLen is the number of hex pairs, half the line
                                        ' length. An empty line gives 0: the key is cut to
                                        ' nothing, the character loop does not run, and the line
                                        ' decodes to Nothing.
                                        InputLen = Len(TempArray(i)) / 2
                                        Key = OriginalKey
                                        KeyLen = Len(OriginalKey)
                                        ' The key grows by whole copies while it is shorter than
                                        ' the line and is cut once it is longer, so it ends with
                                        ' exactly InputLen characters.
                                        Do Until InputLen = KeyLen
                                            Application.DoEvents()
                                            If InputLen > KeyLen Then
                                                Key = Key + OriginalKey
                                                KeyLen = Len(Key)
                                            ElseIf InputLen < KeyLen Then
                                                Key = Strings.Left(Key, InputLen)
                                                KeyLen = Len(Key)
                                            End If
                                        Loop

                                        For ii = 0 To KeyLen - 1
                                            Application.DoEvents()
                                            ' Pair n, counting from 0, starts at character 1 + 2n,
                                            ' so pairs are read at positions 1, 3, 5 and so on;
                                            ' key character n + 1 is its partner.
                                            CharInput = Mid(TempArray(i), 1 + 2 * ii, 2)
                                            CharKey = Mid(Key, ii + 1, 1)
                                            ' Convert.ToInt32 with base 16 reads the pair, so '41'
                                            ' gives 65. A pair that is not valid hex raises an
                                            ' error that ends this file through the Catch.
                                            x = Convert.ToInt32(CharInput, 16)
                                            y = Asc(CharKey)

                                            z = x Xor y

                                            ' The decoded line replaces the hex line in TempArray,
                                            ' so from here on built-in and plain files are handled
                                            ' the same way.
                                            CharOutput = Convert.ToChar(z)
                                            Output = Output + CharOutput
                                        Next
                                        TempArray(i) = Output
                                    Next

                                    If sbr1.Value + 1 >= 100 Then
                                        sbr1.Value = 100
                                    Else
                                        sbr1.Value = sbr1.Value + 1
                                    End If
                                    sbr2.Text = sbr1.Value.ToString() + "%"
                                End If

                                errorNum = 13
                                If ArrayLength < TempArray.GetUpperBound(0) Then
                                    ReDim Preserve PRJfromFile(NumOfProj - 1, DefMax, TempArray.GetUpperBound(0))
                                End If

                                For Temp1 = 0 To TempArray.GetUpperBound(0)
                                    Application.DoEvents()
                                    ' Lines are split on commas exactly as for the white list:
                                    ' field 0 is the acronym and fields 1 onward are its
                                    ' definitions, filed under project Temp3.
                                    TempArray1 = Split(TempArray(Temp1), ",")
                                    For Temp2 = 0 To TempArray1.GetUpperBound(0)
                                        Application.DoEvents()
                                        PRJfromFile(Temp3, Temp2, Temp1) = TempArray1(Temp2)
                                    Next
                                    PRJfromFile_UpperBound(Temp3) = PRJfromFile_UpperBound(Temp3) + 1
                                Next
                                Contents = Nothing
                                TempArray = Nothing
                                TempArray1 = Nothing
                            Catch ex As Exception
                                MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
                            End Try
                        End If
                    End If
                Next
            End If

            ' The bar is set to the saved value plus the project-loading share, whatever happened
            ' while reading.
            If sbrTempValue + DisplayWeights(6, 2) >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbrTempValue + DisplayWeights(6, 2)
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"

            errorNum = 14
            userMessage = ""
            errorSeverity = 1
            ' Digits and, below, the special characters are turned into markers only now. With the
            ' options on they stay inside words, so a word such as 'B2B' or 'R&D' can be collected
            ' whole.
            If UseNumber = False Then
                For Temp1 = 48 To 57 'numbers 0-9
                    Application.DoEvents()
                    strTemp = Chr(Temp1)
                    Source = Replace(Source, strTemp, " " + Chr(191) + " ")
                Next
            End If

            If UseSecialChars = False Then
                For Temp1 = 0 To SpecialChars.GetUpperBound(0)
                    Application.DoEvents()
                    strTemp = SpecialChars(Temp1)
                    Source = Replace(Source, strTemp, " " + Chr(191) + " ")
                Next
            End If

            errorNum = 15
            userMessage = "Out Of Memory"

            ' Splitting on single spaces leaves an empty piece for every extra space, including
            ' those around markers; the copy below drops them.
            Words = Split(Source, " ")
            Temp1 = UBound(Words)
            ' Splitting and compacting each take half of row 7's share.
            If sbr1.Value + DisplayWeights(7, 2) / 2 >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbr1.Value + DisplayWeights(7, 2) / 2
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"
            errorNum = 16
            WordsNum = 0
            ' WordsList is sized for every piece and then trimmed to the non-empty ones. WordsNum
            ' ends as the last valid index, not a count. With no words it is -1, the array becomes
            ' empty, and every later word loop runs zero times.
            ReDim WordsList(Temp1)
            For Temp2 = 0 To Temp1
                Application.DoEvents()
                If Words(Temp2) <> "" Then
                    WordsList(WordsNum) = Words(Temp2)
                    WordsNum += 1
                End If
            Next
            WordsNum -= 1
            ReDim Preserve WordsList(WordsNum)

            If sbr1.Value + DisplayWeights(7, 2) / 2 >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbr1.Value + DisplayWeights(7, 2) / 2
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"

            ' sbrValueTemp is the base for the acronym scan; progress inside the loop is
            ' recomputed from it rather than accumulated.
            sbrValueTemp = sbr1.Value

            errorNum = 17
            Acr = 0
            letter = 0
            Match = 0
            AcrMatch = 0

            ' AcrArray's second index is a slot. Slots come in buckets of 100 starting at bucket ×
            ' 100 + 1: buckets 0–25 are for A–Z, and later buckets are added for other first
            ' letters. Row 1 of a bucket's first slot holds, as a string, how many acronyms the
            ' bucket contains, so this marks all 26 letter buckets empty.
            For Temp1 = 0 To 25
                Application.DoEvents()
                AcrArray(1, Temp1 * 100 + 1) = "0" 'Initializing the first Acronym index 0
            Next
            ' CodeLookup maps a lowercased first-letter code, in row 0, to the first slot of its
            ' extra bucket, in row 1. A code of 0 in column 0 means no extra bucket exists yet.
            CodeLookup(0, 0) = 0
            CodeLookup(1, 0) = 0

            errorNum = 18

            ' First pass: each word that qualifies is stored once as an acronym. It must be all
            ' upper case unless UseLower is on, 2 to 7 characters long, and start with a code of
            ' 65 or more, and it must neither start nor end with a special character. A word that
            ' is not upper case can still qualify through the plural check below.
            For Temp4 = 0 To WordsNum
                Application.DoEvents()
                errorNum = 19
                ' With UseLower on, every word enters this block, and the mixed-case rule further
                ' down decides.
                If WordsList(Temp4) = UCase(WordsList(Temp4)) Or UseLower Then
                    Leng = Len(WordsList(Temp4))

                    ' Words outside 2–7 characters skip the plural check as well.
                    If Leng < 2 Or Leng > 7 Then
                        GoTo ContinueNotAcrLoop
                    End If
' The plural check jumps back here with an upper-case word whose trailing s is kept but whose Leng
' is one shorter.
NextLetterPoint:
                    Try
                        ' AscW gives the UTF-16 code of the first character. It raises an error
                        ' only for an empty string, where Asc fails as well, so that case ends by
                        ' skipping the word. The same fallback ladder is used wherever a
                        ' first-letter code is read below.
                        letter = AscW(WordsList(Temp4))
                    Catch ex As Exception
                        Try
                            letter = Asc(WordsList(Temp4))
                        Catch ex1 As Exception
                            GoTo ContinueNotAcrLoop
                        End Try
                        If letter < 65 Then
                            WordsList(Temp4) = Strings.Right(WordsList(Temp4), Leng - 1)
                            Leng = Leng - 1
                            Try
                                letter = Asc(WordsList(Temp4))
                            Catch ex1 As Exception
                                GoTo ContinueNotAcrLoop
                            End Try
                            If letter < 65 Then
                                GoTo ContinueNotAcrLoop
                            Else
                                Try
                                    letter = AscW(WordsList(Temp4))
                                Catch ex1 As Exception
                                    GoTo ContinueNotAcrLoop
                                End Try
                            End If
                        End If
                    End Try

                    errorNum = 20
                    ' Codes below 65 include the digits and the surviving punctuation, so a word
                    ' that starts with a digit is never an acronym.
                    If letter < 65 Then
                        GoTo ContinueNotAcrLoop
                    End If

                    errorNum = 21
                    ' Only codes below 256 can equal one of the single-character SpecialChars, so
                    ' the comparison is skipped for higher codes.
                    If letter < 256 Then
                        For ii = 0 To SpecialChars.GetUpperBound(0)
                            Application.DoEvents()
                            If Chr(letter) = SpecialChars(ii) Then
                                GoTo ContinueNotAcrLoop
                            End If
                        Next
                    End If

                    errorNum = 22
                    ' The last character gets the same checks, plus the two code ranges below,
                    ' which also rule the word out.
                    strTemp1 = Strings.Right(WordsList(Temp4), 1)
                    Try
                        letter1 = AscW(strTemp1)
                    Catch ex As Exception
                        Try
                            letter1 = Asc(strTemp1)
                        Catch ex1 As Exception
                            GoTo ContinueNotAcrLoop
                        End Try
                        If letter1 < 65 Then
                            strTemp1 = Strings.Right(strTemp1, strTemp1.Length - 1)
                            Try
                                letter1 = Asc(strTemp1)
                            Catch ex1 As Exception
                                GoTo ContinueNotAcrLoop
                            End Try
                            If letter1 < 65 Then
                                GoTo ContinueNotAcrLoop
                            Else
                                Try
                                    letter1 = AscW(strTemp1)
                                Catch ex1 As Exception
                                    GoTo ContinueNotAcrLoop
                                End Try
                            End If
                        End If
                    End Try

                    errorNum = 23
                    If letter1 < 256 Then
                        For ii = 0 To SpecialChars.GetUpperBound(0)
                            Application.DoEvents()
                            If Chr(letter1) = SpecialChars(ii) Then
                                GoTo ContinueNotAcrLoop
                            End If
                        Next
                    End If

                    errorNum = 24
                    If letter1 > 1418 And letter1 < 4724 Then 'Ignore hebrew and arabic letters and words
                        GoTo ContinueNotAcrLoop
                    End If

                    If letter1 > 8191 And letter1 < 65280 Then
                        GoTo ContinueNotAcrLoop
                    End If

                    errorNum = 25
                    ' With UseLower on, a mixed-case word qualifies only if at least two of its
                    ' first Leng characters equal their upper-case form. 'mRNA' counts R, N and A
                    ' and passes; 'Hello' counts only H and is skipped. Digits equal their own
                    ' upper case, so 'Ab1' passes too.
                    If UseLower Then 'if search lower "all words" case sensitivity is not used
                        If WordsList(Temp4) = UCase(WordsList(Temp4)) Then

                        Else
                            TempUpper = 0
                            For Temp6 = 1 To Leng
                                Application.DoEvents()
                                strTemp3 = Mid(WordsList(Temp4), Temp6, 1)
                                If strTemp3 = UCase(strTemp3) Then
                                    TempUpper = TempUpper + 1
                                End If
                            Next
                            If TempUpper < 2 Then
                                GoTo ContinueNotAcrLoop
                            End If
                        End If
                    End If

                    errorNum = 26
                    ' A–Z (65–90) go straight to their fixed bucket. Any higher code, such as a
                    ' Latin lower-case or a non-Latin first letter, uses an extra bucket found
                    ' through CodeLookup by lowercased code, so the upper and lower case of one
                    ' non-Latin letter share a bucket.
                    If letter > 90 Then 'The letter is not upper case
                        For Temp6 = 0 To CodeLookup.GetUpperBound(1)
                            Application.DoEvents()
                            If letter = CodeLookup(0, Temp6) Then
                                place = CodeLookup(1, Temp6)
                                GoTo PlaceFound
                            End If
                        Next

                        errorNum = 27
                        ' When the raw code is not found but extra buckets exist, the word is
                        ' lowercased and looked up again; if that also fails, a new CodeLookup
                        ' column is appended. When no extra bucket exists yet, column 0 is used
                        ' instead.
                        If CodeLookup(0, 0) <> 0 Then
                            strTemp = WordsList(Temp4).ToLower()
                            Try
                                letter = AscW(strTemp)
                            Catch ex As Exception
                                Try
                                    letter = Asc(strTemp)
                                Catch ex1 As Exception
                                    GoTo ContinueNotAcrLoop
                                End Try
                                If letter < 65 Then
                                    strTemp = Strings.Right(strTemp, strTemp.Length - 1)
                                    Try
                                        letter = Asc(strTemp)
                                    Catch ex1 As Exception
                                        GoTo ContinueNotAcrLoop
                                    End Try
                                    If letter < 65 Then
                                        GoTo ContinueNotAcrLoop
                                    Else
                                        Try
                                            letter = AscW(strTemp)
                                        Catch ex1 As Exception
                                            GoTo ContinueNotAcrLoop
                                        End Try
                                    End If
                                End If
                            End Try
                            strTemp = Nothing
                            For Temp6 = 0 To CodeLookup.GetUpperBound(1)
                                Application.DoEvents()
                                If CodeLookup(0, Temp6) = letter Then
                                    place = CodeLookup(1, Temp6)
                                    GoTo PlaceFound
                                End If
                            Next
                            Temp6 = CodeLookup.GetUpperBound(1) + 1
                            ReDim Preserve CodeLookup(1, Temp6)

                        Else
                            Temp6 = 0
                        End If

                        strTemp = WordsList(Temp4).ToLower()
                        Try
                            letter = AscW(strTemp)
                        Catch ex As Exception
                            Try
                                letter = Asc(strTemp)
                            Catch ex1 As Exception
                                GoTo ContinueNotAcrLoop
                            End Try
                            If letter < 65 Then
                                strTemp = Strings.Right(strTemp, strTemp.Length - 1)
                                Try
                                    letter = Asc(strTemp)
                                Catch ex1 As Exception
                                    GoTo ContinueNotAcrLoop
                                End Try
                                If letter < 65 Then
                                    GoTo ContinueNotAcrLoop
                                Else
                                    Try
                                        letter = AscW(strTemp)
                                    Catch ex1 As Exception
                                        GoTo ContinueNotAcrLoop
                                    End Try
                                End If
                            End If
                        End Try
                        strTemp = Nothing
                        CodeLookup(0, Temp6) = letter
                        ' The extra bucket's index is 26 + Temp6, so the first one starts at slot
                        ' 2601 and the second at 2701. The jump to CheckBlackList skips the
                        ' fullness and duplicate checks, which cannot fail on a bucket that is
                        ' still empty.
                        place = 2600 + (Temp6 * 100) + 1
                        CodeLookup(1, Temp6) = place
                        NewLetter = True
                        GoTo CheckBlackList
                    Else
                        ' A–Z buckets start at (code − 65) × 100 + 1: 'A' gives 1, 'C' gives 201
                        ' and 'Z' gives 2501.
                        place = ((letter - 65) * 100) + 1  'Calculate where new Acronym will be placed in Array
                    End If
PlaceFound:
                    errorNum = 28
                    Try
                        ' A bucket holds at most 100 acronyms, so once its count passes 99,
                        ' further words with that first letter are dropped. An error while reading
                        ' the count also skips the word.
                        If strToInt(AcrArray(1, place)) > 99 Then
                            GoTo ContinueNotAcrLoop
                        End If
                    Catch ex As Exception
                        GoTo ContinueNotAcrLoop
                    End Try
                    errorNum = 455
                    ' The bucket's filled slots are compared with the word, so each acronym is
                    ' stored once; the n-th entry sits at place + n − 1.
                    For RAtest = 1 To strToInt(AcrArray(1, place))
                        Application.DoEvents()
                        If WordsList(Temp4) = AcrArray(0, place + RAtest - 1) Then
                            'The Same record has been already added to the Array
                            GoTo ContinueNotAcrLoop
                        End If
                    Next
CheckBlackList:
                    errorNum = 29
                    ' Black-listed words are dropped only when the option is on and the file still
                    ' exists; the comparison is with whole words.
                    If BL Then
                        If File.Exists(BLloc + "\Blacklist.txt") Then
                            For Temp1 = 0 To BLfromFile.GetUpperBound(0)
                                Application.DoEvents()
                                If WordsList(Temp4) = BLfromFile(Temp1) Then
                                    GoTo ContinueNotAcrLoop
                                End If
                            Next
                        End If
                    End If

                    errorNum = 30
                    If NewLetter Then
                        ' The first word of a new bucket widens AcrArray to cover that bucket's
                        ' 100 slots and sets its count to '0'. Rows run from 0 to 10 + 2 × DefMax;
                        ' only the last dimension changes, as ReDim Preserve requires.
                        ReDim Preserve AcrArray(10 + (2 * DefMax), place + 99)
                        AcrArray(1, place) = "0"
                    End If

                    errorNum = 31
                    ' The new entry goes to place plus the current count, so with three acronyms
                    ' already under C it lands in slot 204. Row 0 gets the word, row 2 its length,
                    ' row 3 its definition count starting at '0', and rows 4 to Leng + 3 the
                    ' lowercased code of each character, with row 4 the first. Definitions later
                    ' fill rows 11 to 10 + DefMax, and their sources fill the DefMax rows after
                    ' that.
                    Acr = Acr + 1
                    AcrArray(0, place + strToInt(AcrArray(1, place))) = WordsList(Temp4)
                    AcrArray(2, place + strToInt(AcrArray(1, place))) = Leng
                    AcrArray(3, place + strToInt(AcrArray(1, place))) = "0"   'Setting the number of matches to "0"
                    AcronymInserted = True
                    errorNum = 32
                    ' For 'ABCD', Leng is 4 and rows 4–7 receive 97, 98, 99 and 100, the codes of
                    ' a, b, c and d.
                    For Temp1 = 4 To Leng + 3
                        Application.DoEvents()
                        strTemp = Mid(AcrArray(0, place + strToInt(AcrArray(1, place))), Temp1 - 3, 1)
                        strTemp = strTemp.ToLower()
                        Try
                            letter = AscW(strTemp)
                        Catch ex As Exception
                            ' If a character code cannot be read, the partly written slot is
                            ' cleared and Acr is undone. Since the bucket count is raised only at
                            ' the end, the bucket is left exactly as before.
                            If strTemp.Length < 3 Or strTemp = "" Then
                                Acr = Acr - 1
                                AcrArray(0, place + strToInt(AcrArray(1, place))) = Nothing
                                AcrArray(2, place + strToInt(AcrArray(1, place))) = Nothing
                                AcrArray(3, place + strToInt(AcrArray(1, place))) = Nothing
                                GoTo ContinueNotAcrLoop
                            End If
                            strTemp = Strings.Right(strTemp, strTemp.Length - 1)
                            Try
                                letter = Asc(strTemp)
                            Catch ex1 As Exception
                                GoTo ContinueNotAcrLoop
                            End Try
                            If letter < 65 Then
                                GoTo ContinueNotAcrLoop
                            Else
                                Try
                                    letter = AscW(strTemp)
                                Catch ex1 As Exception
                                    GoTo ContinueNotAcrLoop
                                End Try
                            End If
                        End Try
                        AcrArray(Temp1, place + strToInt(AcrArray(1, place))) = letter
                    Next

                    errorNum = 33
                    ' Raising the count last means the slot becomes visible to later scans only
                    ' once all its rows are written.
                    AcrArray(1, place) = strToInt(AcrArray(1, place)) + 1   'Incrementing the number of acronyms recorded to +1
                End If
                'Pluralisation detection part
                errorNum = 34
                ' When the word was not stored just now, a 3–6 character word ending in 's' whose
                ' stem is all upper case, such as 'ABCs', goes back through the checks. Its 's' is
                ' kept but Leng is one shorter, so row 2 holds the stem length and only the stem's
                ' letters are recorded. The return either stores or skips the word, so it happens
                ' at most once per word.
                If UsePlural Then
                    If AcronymInserted Then
                        AcronymInserted = False
                    Else
                        LastLetter = Strings.Right(WordsList(Temp4), 1)
                        If LastLetter = "s" Then
                            Leng = Len(WordsList(Temp4))
                            If Leng < 3 Or Leng > 6 Then
                                GoTo ContinueNotAcrLoop
                            End If
                            WordsList(Temp4) = Strings.Left(WordsList(Temp4), Leng - 1)
                            If WordsList(Temp4) = UCase(WordsList(Temp4)) Then
                                WordsList(Temp4) = WordsList(Temp4) + "s"
                                Leng = Leng - 1
                                GoTo NextLetterPoint 'Goto "NextletterPoint"
                            End If
                        End If
                    End If
                End If
ContinueNotAcrLoop:
                errorNum = 35
                ' NewLetter is cleared for every word, so the array is widened only for the word
                ' that opened a new bucket.
                NewLetter = False
                ' Progress here is the combined share of rows 8 and 12 times the fraction of words
                ' done, added to the saved base. With every option on those shares total about
                ' 17.8, so at word 500 of 1000 about 8.9 is added.
                Prog = (DisplayWeights(8, 2) + DisplayWeights(12, 2)) * (Temp4 / (WordsNum + 1))
                If Prog > (DisplayWeights(8, 2) + DisplayWeights(12, 2)) Then Prog = (DisplayWeights(8, 2) + DisplayWeights(12, 2))
                If sbrValueTemp + Prog >= 100 Then
                    sbr1.Value = 100
                Else
                    sbr1.Value = sbrValueTemp + Prog
                End If
                sbr2.Text = sbr1.Value.ToString() + "%"
            Next

            ' After the loop, the full combined share is applied in one step.
            If sbrValueTemp + DisplayWeights(8, 2) + DisplayWeights(12, 2) >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbrValueTemp + DisplayWeights(8, 2) + DisplayWeights(12, 2)
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"

            errorNum = 36
            ' SearchLimit is the last bucket index the searches visit: 25 when no extra bucket
            ' exists, otherwise 25 plus the number of CodeLookup columns, so two extra buckets
            ' give 27.
            If CodeLookup.GetUpperBound(1) = 0 Then
                If CodeLookup(0, 0) = 0 Or CodeLookup(0, 0) = 0 Then
                    SearchLimit = 25
                Else
                    SearchLimit = 26
                End If
            Else
                SearchLimit = 25 + CodeLookup.GetUpperBound(1) + 1
            End If

            'The first search is applied for the Whitelisted words 
            errorNum = 37
            userMessage = "Failed to search White List"
            errorSeverity = 2
            ' The white list is applied first, so for each matching acronym its definitions fill
            ' rows 11 onward.
            If WL Then
                For Temp1 = 0 To SearchLimit
                    Application.DoEvents()
                    Try
                        ' Reading a bucket's count outside AcrArray raises an error. The jump
                        ' leads past the whole white-list search, so buckets are visited only up
                        ' to the first one beyond the array.
                        testVar = AcrArray(1, (Temp1 * 100) + 1)
                    Catch
                        GoTo ContinueloopPoint1
                    End Try

                    If strToInt(AcrArray(1, (Temp1 * 100) + 1)) > 0 Then
                        ' Every filled slot of the bucket is compared with field 0 of every
                        ' white-list line.
                        For Temp2 = 1 To strToInt(AcrArray(1, (Temp1 * 100) + 1))
                            Application.DoEvents()

                            For Temp3 = 0 To WLfromFile.GetUpperBound(1)
                                Application.DoEvents()
                                'if the WhiteLisetd word has been detected in the text
                                If AcrArray(0, (Temp1 * 100) + Temp2) = WLfromFile(0, Temp3) Then
                                    'Add the WhiteListed word to the AcrArray
                                    For Temp4 = 1 To DefMax
                                        Application.DoEvents()
                                        ' Definitions are copied in field order up to the first
                                        ' empty field. A Nothing string compares equal to an empty
                                        ' one, so a blank field also ends the copy. Each copy is
                                        ' labelled 'White List' in its source row and raises the
                                        ' slot's count.
                                        If WLfromFile(Temp4, Temp3) <> Nothing Then
                                            AcrArray(10 + Temp4, (Temp1 * 100) + Temp2) = WLfromFile(Temp4, Temp3)
                                            AcrArray(10 + DefMax + Temp4, (Temp1 * 100) + Temp2) = "White List"
                                            AcrArray(3, (Temp1 * 100) + Temp2) = strToInt(AcrArray(3, (Temp1 * 100) + Temp2)) + 1
                                        Else
                                            GoTo ContinueLoopPoint
                                        End If
                                    Next
                                End If
ContinueLoopPoint:
                            Next
                        Next
                    End If
                Next
            End If
ContinueloopPoint1:

            If sbr1.Value + DisplayWeights(9, 2) >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbr1.Value + DisplayWeights(9, 2)
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"
            'The second search is applied for all projects
            errorNum = 38
            userMessage = "Failed to search Project List"
            errorSeverity = 2
            If Lite = False Then
                ' Each enabled project is matched on its own. Unlike in the white-list search, an
                ' unreadable bucket moves on to the next project instead of ending the search.
                For i = 0 To NumOfProj - 1
                    Application.DoEvents()
                    If Projects(0, i) <> "" And Projects(1, i) = "1" Then
                        For Temp1 = 0 To SearchLimit
                            Application.DoEvents()
                            Try
                                testVar = AcrArray(1, (Temp1 * 100) + 1)
                            Catch
                                GoTo ContinueProjectSearch
                            End Try

                            If strToInt(AcrArray(1, (Temp1 * 100) + 1)) > 0 Then
                                For Temp2 = 1 To strToInt(AcrArray(1, (Temp1 * 100) + 1))
                                    Application.DoEvents()
                                    ' Rows past a project's own lines are empty and so never equal
                                    ' a stored acronym, which has at least two characters.
                                    For Temp3 = 0 To PRJfromFile.GetUpperBound(2)
                                        Application.DoEvents()
                                        If PRJfromFile.Length = 0 Then GoTo NextProjectAcronym 'the PRJfromFile was not created because there is no "project list" detected
                                        If AcrArray(0, (Temp1 * 100) + Temp2) = PRJfromFile(i, 0, Temp3) Then
                                            'As PRJfromFile is showing the combined results of all projects, a loop has to be added
                                            For Temp4 = 1 To DefMax
                                                Application.DoEvents()
                                                ' A project definition equal to the one already
                                                ' stored at the same field position only has the
                                                ' project name appended, CR-separated, to that
                                                ' definition's source. Any other non-empty
                                                ' definition is added as a new one, unless the slot
                                                ' already holds DefMax.
                                                If PRJfromFile(i, Temp4, Temp3) <> Nothing Then
                                                    'Add the Project list word to the AcrArray(0,place)+..Temp1-1 depends on the words position in the array
                                                    For Temp5 = 1 To strToInt(AcrArray(3, (Temp1 * 100) + Temp2))
                                                        Application.DoEvents()
                                                        If PRJfromFile(i, Temp4, Temp3) = AcrArray(10 + Temp4, (Temp1 * 100) + Temp2) Then
                                                            AcrArray(10 + DefMax + Temp4, (Temp1 * 100) + Temp2) = AcrArray(10 + DefMax + Temp4, (Temp1 * 100) + Temp2) + Chr(13) + Projects(0, i)
                                                            GoTo NextProjectDefinition
                                                        End If
                                                    Next
                                                    ' matchCount is the slot's current definition count,
                                                    ' so the new definition goes to row 11 + matchCount
                                                    ' and its source to row 11 + DefMax + matchCount. A
                                                    ' full slot drops the rest of this project line.
                                                    matchCount = strToInt(AcrArray(3, (Temp1 * 100) + Temp2))
                                                    If matchCount >= DefMax Then
                                                        GoTo NextProjectLine
                                                    End If
                                                    AcrArray(11 + matchCount, (Temp1 * 100) + Temp2) = PRJfromFile(i, Temp4, Temp3)
                                                    AcrArray(10 + DefMax + 1 + matchCount, (Temp1 * 100) + Temp2) = Projects(0, i)
                                                    AcrArray(3, (Temp1 * 100) + Temp2) = strToInt(AcrArray(3, (Temp1 * 100) + Temp2)) + 1
                                                Else
                                                    ' The first empty field ends this project line, as
                                                    ' in the white-list search.
                                                    GoTo NextProjectLine
                                                End If
NextProjectDefinition:
                                            Next
                                        End If
NextProjectLine:
                                    Next
NextProjectAcronym:
                                Next
                            End If
                        Next
                    End If
ContinueProjectSearch:
                Next

            End If

            If sbr1.Value + DisplayWeights(10, 2) >= 100 Then
                sbr1.Value = 100
            Else
                sbr1.Value = sbr1.Value + DisplayWeights(10, 2)
            End If
            sbr2.Text = sbr1.Value.ToString() + "%"

            ' sbrValueTemp is rebased for the definition search, whose progress is again computed
            ' from it.
            sbrValueTemp = sbr1.Value

            errorNum = 39
            userMessage = "Failed to search document for Definitions"
            errorSeverity = 2
            If DS Then
                'This is the beginning of the Acronym Definitions search function
                For Temp4 = 0 To WordsNum
                    Application.DoEvents()
                    ' Definition search: for each word, the following words are tested to see
                    ' whether their first letters spell one of the acronyms in the bucket of this
                    ' word's first letter. This word supplies the first letter by choosing the
                    ' bucket, the next word is compared with row 5 (the second letter), and so on.
                    ' Complete phrases are stored as definitions labelled 'Document'.
                    strTemp = WordsList(Temp4).ToLower()
                    ' Single-character words, including every Chr(191) marker, cannot start a
                    ' phrase.
                    If strTemp.Length = 1 Then
                        GoTo ContinueAcrLoop2
                    End If
                    'Search the first words list names in  within the document to detect the end of the Project definition or that "it is not definimeanition"
                    For Temp7 = 0 To FirstWords.GetUpperBound(0)
                        Application.DoEvents()
                        If strTemp = FirstWords(Temp7) Then
                            GoTo ContinueAcrLoop2
                        End If
                    Next

                    'The next lines of code remove wierd chars from the start of a word
                    'For example "("MC" should become "MC"
                    Try
                        letter = AscW(strTemp)
                    Catch ex As Exception
                        errorNum = 40
                        Try
                            letter = Asc(strTemp)
                        Catch ex1 As Exception
                            errorNum = 41
                            GoTo ContinueAcrLoop2
                        End Try
                        If letter < 65 Then
                            strTemp = Strings.Right(strTemp, strTemp.Length - 1)
                            Try
                                letter = Asc(strTemp)
                            Catch ex1 As Exception
                                errorNum = 42
                                GoTo ContinueAcrLoop2
                            End Try
                            If letter < 65 Then
                                GoTo ContinueAcrLoop2
                            Else
                                Try
                                    letter = AscW(strTemp)
                                Catch ex1 As Exception
                                    errorNum = 43
                                    GoTo ContinueAcrLoop2
                                End Try
                            End If
                        End If
                    End Try

                    errorNum = 44
                    ' Lower-case a–z map to the same buckets as A–Z did in the first pass ('c'
                    ' gives 201). Any other code must already have an extra bucket in CodeLookup;
                    ' otherwise the word is skipped.
                    If letter > 96 And letter < 123 Then 'A Pseudo new acryonmy
                        place = ((letter - 97) * 100) + 1  'Calculate where new Acronym will be placed in Array
                    Else
                        place = 0
                        For Temp6 = 0 To CodeLookup.GetUpperBound(1)
                            If letter = CodeLookup(0, Temp6) Then
                                place = CodeLookup(1, Temp6)
                                Exit For
                            End If
                        Next
                        If place = 0 Then
                            GoTo ContinueAcrLoop2
                        End If
                    End If

                    ' WordsListCount is the offset from Temp4 of the word being consumed. It
                    ' starts at 1 and grows as words, skipped connecting words included, are used.
                    WordsListCount = 1
                    errorNum = 45
                    Try
                        ' userMessage carries the bucket start, so an error report from here shows
                        ' which slot was being read.
                        userMessage = "Error: plc = " + place.ToString()
                    Catch
                    End Try
                    AcrArraySize = AcrArray.GetUpperBound(1)
                    ' A bucket whose start lies beyond AcrArray's current width is skipped instead
                    ' of read.
                    If AcrArraySize < place Then
                        GoTo ContinueAcrLoop2
                    End If

                    ' Only buckets holding at least one acronym are searched, and the first
                    ' requirement is that a following word exists.
                    If strToInt(AcrArray(1, place)) > 0 Then
                        'Phase 3
                        errorNum = 456
                        ' Each read of a later word is guarded this way: if Temp4 plus the offset
                        ' passes WordsNum, the phrase would run past the end of the text, so the
                        ' word is abandoned.
                        If Temp4 + WordsListCount > WordsNum Then
                            errorNum = 457
                            GoTo ContinueAcrLoop2
                        End If
                        errorNum = 458
                        strTemp = WordsList(Temp4 + WordsListCount).ToLower()

                        errorNum = 459
                        errorNum = 460
                        ' strTemp6 keeps the whole lowercased next word for the connecting-word
                        ' test, while letter12 holds the code of its first character for the
                        ' letter test.
                        strTemp6 = strTemp
                        Try
                            errorNum = 461
                            letter12 = AscW(strTemp)
                        Catch ex As Exception
                            errorNum = 46
                            Try
                                letter12 = Asc(strTemp)
                            Catch ex1 As Exception
                                errorNum = 47
                                GoTo ContinueAcrLoop2
                            End Try
                            If letter12 < 65 Then
                                strTemp = Strings.Right(strTemp, strTemp.Length - 1)

                                Try
                                    letter12 = Asc(strTemp)
                                Catch ex1 As Exception
                                    errorNum = 48
                                    GoTo ContinueAcrLoop2
                                End Try
                                If letter12 < 65 Then
                                    GoTo ContinueAcrLoop2
                                Else
                                    Try
                                        letter12 = AscW(strTemp)
                                    Catch ex1 As Exception
                                        errorNum = 49
                                        GoTo ContinueAcrLoop2
                                    End Try
                                End If
                            End If
                        End Try
                        errorNum = 50
                        ' Every acronym in the bucket is tried against the phrase starting at
                        ' Temp4. ii is the AcrArray row of the acronym letter compared next; it
                        ' starts at 5, the second letter, because the first letter already matched
                        ' through the bucket.
                        For Temp1 = place To place + strToInt(AcrArray(1, place)) - 1
                            Application.DoEvents()
                            WordsListCount = 1
                            SpecialCharsUse = False
                            ii = 5
                            errorNum = 51
                            ' With UseSecialChars on, a special character in the acronym's second
                            ' position, as in 'A&B', is skipped by moving ii to the next row. A
                            ' three-character acronym then needs only two words, so its stored
                            ' length is cut to 2 for this attempt and the real length is saved in
                            ' AcrLengTemp.
                            If UseSecialChars Then
                                For i = 0 To SpecialChars.GetUpperBound(0)
                                    Application.DoEvents()
                                    If strToInt(AcrArray(ii, Temp1)) < 256 Then
                                        If Chr(strToInt(AcrArray(ii, Temp1))) = SpecialChars(i) Then
                                            ii += 1
                                            SpecialCharsUse = True
                                            If strToInt(AcrArray(2, Temp1)) = 3 Then
                                                AcrLengTemp = strToInt(AcrArray(2, Temp1))
                                                AcrArray(2, Temp1) = "2"
                                            End If
                                            GoTo SpecialCharDetected
                                        End If
                                    End If
                                Next
                            End If
SpecialCharDetected:
                            errorNum = 52
                            ' A direct match between the next word's initial and the acronym
                            ' letter makes the phrase two words long so far.
                            If strToInt(AcrArray(ii, Temp1)) = letter12 Then
                                NextLetterMatch = True
                                If WordsListCount < 2 Then WordsListCount = 2
                            Else
                                errorNum = 53
                                ' Otherwise, with UseArticles on, a next word from
                                ' ConnectingWords1 is skipped and the letter is compared with the
                                ' word after it; if that word is an article from ConnectingWords2,
                                ' it is skipped too. For 'SR' and 'speed of rotation', 'of' fails
                                ' against r and is skipped, and 'rotation' supplies the r.
                                If UseArticles Then 'second check if "Article detection was selected"
                                    For Temp8 = 0 To ConnectingWords1.GetUpperBound(0)
                                        Application.DoEvents()
                                        If strTemp6 = ConnectingWords1(Temp8) Then
                                            ' Finding a connecting word fixes the offset at 2, the
                                            ' word after it.
                                            ConWordDetected = 1 '"a" detected
                                            WordsListCount = 2
                                            If Temp4 + WordsListCount > WordsNum Then
                                                errorNum = 54
                                                GoTo ContinueAcrLoop2
                                            End If
                                            strTemp1 = WordsList(Temp4 + WordsListCount).ToLower()
                                            Try
                                                letter2 = AscW(strTemp1)
                                            Catch ex As Exception
                                                errorNum = 55
                                                Try
                                                    letter2 = Asc(strTemp1)
                                                Catch ex1 As Exception
                                                    errorNum = 56
                                                    GoTo ContinueAcrLoop2
                                                End Try
                                                If letter2 < 65 Then
                                                    strTemp1 = Strings.Right(strTemp1, strTemp1.Length - 1)
                                                    Try
                                                        letter2 = Asc(strTemp1)
                                                    Catch ex1 As Exception
                                                        errorNum = 57
                                                        GoTo ContinueAcrLoop2
                                                    End Try
                                                    If letter2 < 65 Then
                                                        GoTo ContinueAcrLoop2
                                                    Else
                                                        Try
                                                            letter2 = AscW(strTemp1)
                                                        Catch ex1 As Exception
                                                            errorNum = 58
                                                            GoTo ContinueAcrLoop2
                                                        End Try
                                                    End If
                                                End If
                                            End Try
                                            errorNum = 59
                                            ' An article after the connecting word moves the
                                            ' offset on to 3.
                                            For Temp9 = 0 To ConnectingWords2.GetUpperBound(0)
                                                Application.DoEvents()
                                                If strTemp1 = ConnectingWords2(Temp9) Then
                                                    ConWordDetected = 2
                                                    WordsListCount = 3
                                                    If Temp4 + WordsListCount > WordsNum Then
                                                        GoTo ContinueAcrLoop2
                                                    End If
                                                    strTemp2 = WordsList(Temp4 + WordsListCount).ToLower()
                                                    Try
                                                        letter3 = AscW(strTemp2)
                                                    Catch ex As Exception
                                                        Try
                                                            letter3 = Asc(strTemp2)
                                                        Catch ex1 As Exception
                                                            errorNum = 60
                                                            GoTo ContinueAcrLoop2
                                                        End Try
                                                        If letter3 < 65 Then
                                                            strTemp1 = Strings.Right(strTemp2, strTemp2.Length - 1)
                                                            Try
                                                                letter3 = Asc(strTemp2)
                                                            Catch ex1 As Exception
                                                                errorNum = 61
                                                                GoTo ContinueAcrLoop2
                                                            End Try
                                                            If letter3 < 65 Then
                                                                GoTo ContinueAcrLoop2
                                                            Else
                                                                Try
                                                                    letter3 = AscW(strTemp2)
                                                                Catch ex1 As Exception
                                                                    errorNum = 62
                                                                    GoTo ContinueAcrLoop2
                                                                End Try
                                                            End If
                                                        End If
                                                    End Try
                                                    GoTo NextAcrWordsListA
                                                End If
                                            Next
NextAcrWordsListA:
                                            ' Exit For ends the ConnectingWords1 scan after the
                                            ' first connecting word found, whether or not an
                                            ' article followed it.
                                            Exit For
                                        End If
                                    Next
                                End If
                                errorNum = 63
                                ' ConWordDetected records how many words were skipped: with 1 the
                                ' letter must match the word at offset 2, with 2 the word at
                                ' offset 3. ConWordPosition 2 marks that the skipped words lie
                                ' between the first-letter and second-letter words.
                                Select Case ConWordDetected
                                    Case 1
                                        If strToInt(AcrArray(ii, Temp1)) = letter2 Then
                                            NextLetterMatch = True
                                            WordsListCount = 3
                                            ConWordPosition = 2
                                        End If

                                    Case 2
                                        If strToInt(AcrArray(ii, Temp1)) = letter3 Then
                                            NextLetterMatch = True
                                            WordsListCount = 4
                                            ConWordPosition = 2
                                        End If
                                End Select
                            End If
                            errorNum = 64
                            If NextLetterMatch Then
                                NextLetterMatch = False
                                ' At DefMax definitions the acronym is full, and the attempt ends
                                ' without reading further words.
                                If strToInt(AcrArray(3, Temp1)) > DefMax - 1 Then 'the maximum number of acronyms reached
                                    errorNum = 65
                                    GoTo ddCompletedAcr
                                End If
                                ' Acronyms longer than two letters need a third matching word at
                                ' the current offset; ii first moves on to the third letter's row.
                                If strToInt(AcrArray(2, Temp1)) > 2 Then 'for acronyms bigger than 2 letters
                                    If Temp4 + WordsListCount > WordsNum Then
                                        errorNum = 66
                                        GoTo ContinueAcrLoop2
                                    End If
                                    ii = ii + 1
                                    strTemp = WordsList(Temp4 + WordsListCount).ToLower()
                                    Try
                                        letter11 = AscW(strTemp)
                                    Catch ex As Exception
                                        Try
                                            letter11 = Asc(strTemp)
                                        Catch ex1 As Exception
                                            errorNum = 67
                                            GoTo ContinueAcrLoop2
                                        End Try
                                        If letter11 < 65 Then
                                            strTemp = Strings.Right(strTemp, strTemp.Length - 1)
                                            Try
                                                letter11 = Asc(strTemp)
                                            Catch ex1 As Exception
                                                errorNum = 68
                                                GoTo ContinueAcrLoop2
                                            End Try
                                            If letter11 < 65 Then
                                                errorNum = 69
                                                GoTo ContinueAcrLoop2
                                            Else
                                                Try
                                                    letter11 = AscW(strTemp)
                                                Catch ex1 As Exception
                                                    errorNum = 70
                                                    GoTo ContinueAcrLoop2
                                                End Try
                                            End If
                                        End If
                                    End Try
                                    errorNum = 71
                                    ' A special character may also be skipped in the third
                                    ' position, but only if none was skipped before. Whenever one
                                    ' has been skipped by this point, a four-character acronym is
                                    ' cut to 3 for this attempt, so the remaining letters line up
                                    ' with the words.
                                    If UseSecialChars Then
                                        If SpecialCharsUse = False Then
                                            For i = 0 To SpecialChars.GetUpperBound(0)
                                                Application.DoEvents()
                                                If strToInt(AcrArray(ii, Temp1)) < 256 Then
                                                    If Chr(strToInt(AcrArray(ii, Temp1))) = SpecialChars(i) Then
                                                        ii += 1
                                                        SpecialCharsUse = True
                                                        If strToInt(AcrArray(2, Temp1)) = 4 Then
                                                            AcrLengTemp = strToInt(AcrArray(2, Temp1))
                                                            AcrArray(2, Temp1) = "3"
                                                        End If
                                                        GoTo SpecialCharDetected2
                                                    End If
                                                End If
                                            Next
SpecialCharDetected2:
                                        Else
                                            If strToInt(AcrArray(2, Temp1)) = 4 Then
                                                AcrLengTemp = strToInt(AcrArray(2, Temp1))
                                                AcrArray(2, Temp1) = "3"
                                            End If
                                        End If
                                    End If
                                    errorNum = 72
                                    ' A direct match leaves WordsListCount at 2, the offset of the
                                    ' third word.
                                    If strToInt(AcrArray(ii, Temp1)) = letter11 Then
                                        NextLetterMatch = True
                                        If WordsListCount < 2 Then WordsListCount = 2
                                    Else
                                        errorNum = 73
                                        ' Connecting words may be skipped before the third letter
                                        ' only when none were skipped before the second, so this
                                        ' stage absorbs at most one such group.
                                        If ConWordDetected = 0 And UseArticles Then 'if "Article detection was selected"
                                            For Temp8 = 0 To ConnectingWords1.GetUpperBound(0)
                                                Application.DoEvents()
                                                If strTemp = ConnectingWords1(Temp8) Then
                                                    ConWordDetected = 1
                                                    ' Here WordsListCount is raised by one per skipped
                                                    ' word rather than set, because the second-letter
                                                    ' match has already made it 2.
                                                    WordsListCount += 1
                                                    If Temp4 + WordsListCount > WordsNum Then
                                                        errorNum = 74
                                                        GoTo ContinueAcrLoop2
                                                    End If
                                                    strTemp1 = WordsList(Temp4 + WordsListCount).ToLower()
                                                    Try
                                                        letter2 = AscW(strTemp1)
                                                    Catch ex As Exception
                                                        errorNum = 75
                                                        Try
                                                            letter2 = Asc(strTemp1)
                                                        Catch ex1 As Exception
                                                            errorNum = 76
                                                            GoTo ContinueAcrLoop2
                                                        End Try
                                                        If letter2 < 65 Then
                                                            strTemp1 = Strings.Right(strTemp1, strTemp1.Length - 1)
                                                            Try
                                                                letter2 = Asc(strTemp1)
                                                            Catch ex1 As Exception
                                                                errorNum = 77
                                                                GoTo ContinueAcrLoop2
                                                            End Try
                                                            If letter2 < 65 Then
                                                                errorNum = 78
                                                                GoTo ContinueAcrLoop2
                                                            Else
                                                                Try
                                                                    letter2 = AscW(strTemp1)
                                                                Catch ex1 As Exception
                                                                    errorNum = 79
                                                                    GoTo ContinueAcrLoop2
                                                                End Try
                                                            End If
                                                        End If
                                                    End Try
                                                    errorNum = 80
                                                    For Temp9 = 0 To ConnectingWords2.GetUpperBound(0)
                                                        Application.DoEvents()
                                                        If strTemp1 = ConnectingWords2(Temp9) Then
                                                            ConWordDetected = 2
                                                            WordsListCount += 1
                                                            If Temp4 + WordsListCount > WordsNum Then
                                                                errorNum = 81
                                                                GoTo ContinueAcrLoop2
                                                            End If
                                                            strTemp2 = WordsList(Temp4 + WordsListCount).ToLower()
                                                            Try
                                                                letter3 = AscW(strTemp2)
                                                            Catch ex As Exception
                                                                errorNum = 82
                                                                Try
                                                                    letter3 = Asc(strTemp2)
                                                                Catch ex1 As Exception
                                                                    errorNum = 83
                                                                    GoTo ContinueAcrLoop2
                                                                End Try
                                                                If letter3 < 65 Then
                                                                    strTemp1 = Strings.Right(strTemp2, strTemp2.Length - 1)
                                                                    Try
                                                                        letter3 = Asc(strTemp2)
                                                                    Catch ex1 As Exception
                                                                        errorNum = 84
                                                                        GoTo ContinueAcrLoop2
                                                                    End Try
                                                                    If letter3 < 65 Then
                                                                        errorNum = 85
                                                                        GoTo ContinueAcrLoop2
                                                                    Else
                                                                        Try
                                                                            letter3 = AscW(strTemp2)
                                                                        Catch ex1 As Exception
                                                                            errorNum = 86
                                                                            GoTo ContinueAcrLoop2
                                                                        End Try
                                                                    End If
                                                                End If
                                                            End Try
                                                            GoTo NextAcrWordsList2A
                                                        End If
                                                    Next
NextAcrWordsList2A:
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                        errorNum = 87
                                        ' For a group found at this stage, the word now at the
                                        ' current offset is read and compared. ConWordPosition 3
                                        ' marks that the skipped words lie between the
                                        ' second-letter and third-letter words.
                                        Select Case ConWordDetected
                                            Case 1
                                                errorNum = 88
                                                strTemp1 = WordsList(Temp4 + WordsListCount).ToLower()
                                                Try
                                                    letter2 = AscW(strTemp1)
                                                Catch ex As Exception
                                                    errorNum = 89
                                                    Try
                                                        letter2 = Asc(strTemp1)
                                                    Catch ex1 As Exception
                                                        errorNum = 90
                                                        GoTo ContinueAcrLoop2
                                                    End Try
                                                    If letter2 < 65 Then
                                                        strTemp1 = Strings.Right(strTemp1, strTemp1.Length - 1)
                                                        Try
                                                            letter2 = Asc(strTemp1)
                                                        Catch ex1 As Exception
                                                            errorNum = 91
                                                            GoTo ContinueAcrLoop2
                                                        End Try
                                                        If letter2 < 65 Then
                                                            errorNum = 92
                                                            GoTo ContinueAcrLoop2
                                                        Else
                                                            Try
                                                                letter2 = AscW(strTemp1)
                                                            Catch ex1 As Exception
                                                                errorNum = 93
                                                                GoTo ContinueAcrLoop2
                                                            End Try
                                                        End If
                                                    End If
                                                End Try
                                                errorNum = 94
                                                If strToInt(AcrArray(ii, Temp1)) = letter2 Then
                                                    NextLetterMatch = True
                                                    WordsListCount = 3
                                                    ConWordPosition = 3
                                                End If

                                            Case 2
                                                errorNum = 95
                                                strTemp2 = WordsList(Temp4 + WordsListCount).ToLower()
                                                Try
                                                    letter3 = AscW(strTemp2)
                                                Catch ex As Exception
                                                    errorNum = 96
                                                    Try
                                                        letter3 = Asc(strTemp2)
                                                    Catch ex1 As Exception
                                                        errorNum = 97
                                                        GoTo ContinueAcrLoop2
                                                    End Try
                                                    If letter3 < 65 Then
                                                        strTemp1 = Strings.Right(strTemp2, strTemp2.Length - 1)
                                                        Try
                                                            letter3 = Asc(strTemp2)
                                                        Catch ex1 As Exception
                                                            errorNum = 98
                                                            GoTo ContinueAcrLoop2
                                                        End Try
                                                        If letter3 < 65 Then
                                                            errorNum = 99
                                                            GoTo ContinueAcrLoop2
                                                        Else
                                                            Try
                                                                letter3 = AscW(strTemp2)
                                                            Catch ex1 As Exception
                                                                errorNum = 100
                                                                GoTo ContinueAcrLoop2
                                                            End Try
                                                        End If
                                                    End If
                                                End Try
                                                If strToInt(AcrArray(ii, Temp1)) = letter3 Then
                                                    NextLetterMatch = True
                                                    WordsListCount = 4
                                                    ConWordPosition = 3
                                                End If
                                        End Select
                                    End If
                                    errorNum = 101
                                    ' On a match the phrase is built from WordsList. With Cap on,
                                    ' words that are not all upper case are proper-cased, so
                                    ' 'alpha beta cell' becomes 'Alpha Beta Cell'; skipped
                                    ' connecting words are lowercased. These changes are written
                                    ' back into WordsList, so later phrases that reuse the same
                                    ' words see the new casing.
                                    If NextLetterMatch Then
                                        NextLetterMatch = False
                                        If WordsList(Temp4) <> UCase(WordsList(Temp4)) And Cap Then
                                            WordsList(Temp4) = StrConv(WordsList(Temp4), VbStrConv.ProperCase)
                                        End If
                                        errorNum = 102
                                        Select Case ConWordDetected
                                            Case 0
                                                errorNum = 103
                                                If WordsList(Temp4 + 1) <> UCase(WordsList(Temp4 + 1)) And Cap Then
                                                    WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.ProperCase)
                                                End If
                                                If WordsList(Temp4 + 2) <> UCase(WordsList(Temp4 + 2)) And Cap Then
                                                    WordsList(Temp4 + 2) = StrConv(WordsList(Temp4 + 2), VbStrConv.ProperCase)
                                                End If
                                                ' With no skipped words, the three-letter phrase is
                                                ' the current word plus the next two.
                                                matchTemp = WordsList(Temp4) + " " + WordsList(Temp4 + 1) + " " + WordsList(Temp4 + 2)
                                            Case 1
                                                errorNum = 104
                                                ' One skipped word makes a four-word phrase, and
                                                ' ConWordPosition tells whether the word to
                                                ' lowercase is the second or the third.
                                                If ConWordPosition = 2 Then
                                                    WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.Lowercase)
                                                    If WordsList(Temp4 + 2) <> UCase(WordsList(Temp4 + 2)) And Cap Then
                                                        WordsList(Temp4 + 2) = StrConv(WordsList(Temp4 + 2), VbStrConv.ProperCase)
                                                    End If
                                                Else
                                                    If WordsList(Temp4 + 1) <> UCase(WordsList(Temp4 + 1)) And Cap Then
                                                        WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.ProperCase)
                                                    End If
                                                    WordsList(Temp4 + 2) = StrConv(WordsList(Temp4 + 2), VbStrConv.Lowercase)
                                                End If
                                                If WordsList(Temp4 + 3) <> UCase(WordsList(Temp4 + 3)) And Cap Then
                                                    WordsList(Temp4 + 3) = StrConv(WordsList(Temp4 + 3), VbStrConv.ProperCase)
                                                End If
                                                matchTemp = WordsList(Temp4) + " " + WordsList(Temp4 + 1) + " " + WordsList(Temp4 + 2) + " " + WordsList(Temp4 + 3)
                                            Case 2
                                                errorNum = 105
                                                ' Two skipped words make a five-word phrase, and
                                                ' ConWordPosition again picks which pair is
                                                ' lowercased.
                                                If ConWordPosition = 2 Then
                                                    WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.Lowercase)
                                                    WordsList(Temp4 + 2) = StrConv(WordsList(Temp4 + 2), VbStrConv.Lowercase)
                                                    If WordsList(Temp4 + 3) <> UCase(WordsList(Temp4 + 3)) And Cap Then
                                                        WordsList(Temp4 + 3) = StrConv(WordsList(Temp4 + 3), VbStrConv.ProperCase)
                                                    End If
                                                Else
                                                    If WordsList(Temp4 + 1) <> UCase(WordsList(Temp4 + 1)) And Cap Then
                                                        WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.ProperCase)
                                                    End If
                                                    WordsList(Temp4 + 2) = StrConv(WordsList(Temp4 + 2), VbStrConv.Lowercase)
                                                    WordsList(Temp4 + 3) = StrConv(WordsList(Temp4 + 3), VbStrConv.Lowercase)
                                                End If
                                                If WordsList(Temp4 + 4) <> UCase(WordsList(Temp4 + 4)) And Cap Then
                                                    WordsList(Temp4 + 4) = StrConv(WordsList(Temp4 + 4), VbStrConv.ProperCase)
                                                End If
                                                matchTemp = WordsList(Temp4) + " " + WordsList(Temp4 + 1) + " " + WordsList(Temp4 + 2) + " " + WordsList(Temp4 + 3) + " " + WordsList(Temp4 + 4)
                                        End Select
                                    Else
                                        errorNum = 106
                                        GoTo ddCompletedAcr
                                    End If
                                    errorNum = 107
                                    ' For acronyms of four or more letters, each further letter
                                    ' Temp2 is matched with the word at Temp4 + Temp2 +
                                    ' WordsListCount − 3. With no skipped words WordsListCount is
                                    ' 2, so Temp2 = 4 reads Temp4 + 3, the fourth word. Each
                                    ' skipped connecting word raises WordsListCount and moves the
                                    ' reads on by one word.
                                    If strToInt(AcrArray(2, Temp1)) > 3 Then  'for acronyms bigger than 3 letters
                                        ' If a special character has already been skipped, one
                                        ' word fewer is needed, so the stored length is lowered by
                                        ' one for this attempt and later restored from
                                        ' AcrLengTemp.
                                        If SpecialCharsUse Then
                                            AcrLengTemp = strToInt(AcrArray(2, Temp1))
                                            AcrArray(2, Temp1) = strToInt(AcrArray(2, Temp1)) - 1
                                        End If
                                        Try
                                            ' The loop runs from the fourth letter to the stored
                                            ' length, which may have been lowered above.
                                            For Temp2 = 4 To strToInt(AcrArray(2, Temp1))
                                                Application.DoEvents()
                                                errorNum = 108
                                                If SpecialCharsUse Then
                                                    ' The For bound is fixed when the loop starts, so if
                                                    ' the length is lowered inside the loop, Temp2 can
                                                    ' reach the new length plus one. By then the phrase
                                                    ' was already completed at the new length, and this
                                                    ' jump leaves the loop.
                                                    If Temp2 = strToInt(AcrArray(2, Temp1)) + 1 Then
                                                        errorNum = 109
                                                        GoTo CompletedAcr
                                                    End If
                                                End If
                                                If Temp4 + Temp2 + WordsListCount - 3 > WordsNum Then
                                                    errorNum = 110
                                                    GoTo ContinueAcrLoop2
                                                End If
                                                ' With no special character skipped, ii enters the
                                                ' loop at 6. It is raised before each read and
                                                ' lowered after each match, so the compared row
                                                ' Temp2 + ii − 4 equals Temp2 + 3: Temp2 = 4
                                                ' compares row 7, the fourth letter, and Temp2 = 5
                                                ' compares row 8. A skipped special character leaves
                                                ' ii one higher and shifts every later row by one.
                                                ii = ii + 1
                                                strTemp = WordsList(Temp4 + Temp2 + WordsListCount - 3).ToLower()
                                                Try
                                                    letter11 = AscW(strTemp)
                                                Catch ex As Exception
                                                    errorNum = 111
                                                    Try
                                                        letter11 = Asc(strTemp)
                                                    Catch ex1 As Exception
                                                        errorNum = 112
                                                        GoTo ContinueAcrLoop2
                                                    End Try
                                                    If letter11 < 65 Then
                                                        strTemp = Strings.Right(strTemp, strTemp.Length - 1)
                                                        Try
                                                            letter11 = Asc(strTemp)
                                                        Catch ex1 As Exception
                                                            errorNum = 113
                                                            GoTo ContinueAcrLoop2
                                                        End Try
                                                        If letter11 < 65 Then
                                                            errorNum = 114
                                                            GoTo ContinueAcrLoop2
                                                        Else
                                                            Try
                                                                letter11 = AscW(strTemp)
                                                            Catch ex1 As Exception
                                                                errorNum = 115
                                                                GoTo ContinueAcrLoop2
                                                            End Try
                                                        End If
                                                    End If
                                                End Try
                                                ' Only one special character may be skipped per
                                                ' phrase; finding one here lowers the stored length
                                                ' and moves the compared row past it.
                                                If SpecialCharsUse = False And UseSecialChars Then
                                                    For i = 0 To SpecialChars.GetUpperBound(0)
                                                        Application.DoEvents()
                                                        If strToInt(AcrArray(Temp2 + ii - 4, Temp1)) < 256 Then
                                                            If Chr(strToInt(AcrArray(Temp2 + ii - 4, Temp1))) = SpecialChars(i) Then
                                                                ii += 1
                                                                SpecialCharsUse = True

                                                                AcrLengTemp = strToInt(AcrArray(2, Temp1))
                                                                AcrArray(2, Temp1) = strToInt(AcrArray(2, Temp1)) - 1
                                                                errorNum = 116
                                                                GoTo SpecialChar2Detected
                                                            End If
                                                        End If
                                                    Next
                                                End If
SpecialChar2Detected:
                                                If strToInt(AcrArray(Temp2 + ii - 4, Temp1)) = letter11 Then
                                                    NextLetterMatch = True
                                                    errorNum = 118
                                                Else
                                                    ' Inside this loop, a connecting-word group is
                                                    ' tracked in ConWordDetected1, and only when none
                                                    ' was skipped at the second or third letter.
                                                    If ConWordDetected = 0 And ConWordDetected1 = 0 And UseArticles Then 'if "Article detection was selected"
                                                        For Temp8 = 0 To ConnectingWords1.GetUpperBound(0)
                                                            Application.DoEvents()
                                                            If strTemp = ConnectingWords1(Temp8) Then
                                                                ConWordDetected1 = 1
                                                                WordsListCount += 1

                                                                If Temp4 + Temp2 + WordsListCount - 3 > WordsNum Then
                                                                    errorNum = 119
                                                                    GoTo ContinueAcrLoop2
                                                                End If
                                                                strTemp1 = WordsList(Temp4 + Temp2 + WordsListCount - 3).ToLower()
                                                                Try
                                                                    letter2 = AscW(strTemp1)
                                                                    errorNum = 120
                                                                Catch ex As Exception
                                                                    Try
                                                                        letter2 = Asc(strTemp1)
                                                                    Catch ex1 As Exception
                                                                        GoTo ContinueAcrLoop2
                                                                    End Try
                                                                    If letter2 < 65 Then
                                                                        strTemp1 = Strings.Right(strTemp1, strTemp1.Length - 1)
                                                                        Try
                                                                            errorNum = 121
                                                                            letter2 = Asc(strTemp1)
                                                                        Catch ex1 As Exception
                                                                            errorNum = 122
                                                                            GoTo ContinueAcrLoop2
                                                                        End Try
                                                                        If letter2 < 65 Then
                                                                            errorNum = 123
                                                                            GoTo ContinueAcrLoop2
                                                                        Else
                                                                            Try
                                                                                letter2 = AscW(strTemp1)
                                                                            Catch ex1 As Exception
                                                                                errorNum = 124
                                                                                GoTo ContinueAcrLoop2
                                                                            End Try
                                                                        End If
                                                                    End If
                                                                End Try
                                                                For Temp9 = 0 To ConnectingWords2.GetUpperBound(0)
                                                                    Application.DoEvents()
                                                                    If strTemp1 = ConnectingWords2(Temp9) Then
                                                                        ConWordDetected1 = 2
                                                                        WordsListCount += 1
                                                                        If Temp4 + Temp2 + WordsListCount - 3 > WordsNum Then
                                                                            errorNum = 125
                                                                            GoTo ContinueAcrLoop2
                                                                        End If
                                                                        strTemp2 = WordsList(Temp4 + Temp2 + WordsListCount - 3).ToLower()
                                                                        Try
                                                                            errorNum = 126
                                                                            letter3 = AscW(strTemp2)
                                                                        Catch ex As Exception
                                                                            Try
                                                                                errorNum = 127
                                                                                letter3 = Asc(strTemp2)
                                                                            Catch ex1 As Exception
                                                                                errorNum = 128
                                                                                GoTo ContinueAcrLoop2
                                                                            End Try
                                                                            If letter3 < 65 Then
                                                                                strTemp1 = Strings.Right(strTemp2, strTemp2.Length - 1)
                                                                                Try
                                                                                    letter3 = Asc(strTemp2)
                                                                                Catch ex1 As Exception
                                                                                    errorNum = 129
                                                                                    GoTo ContinueAcrLoop2
                                                                                End Try
                                                                                If letter3 < 65 Then
                                                                                    errorNum = 130
                                                                                    GoTo ContinueAcrLoop2
                                                                                Else
                                                                                    Try
                                                                                        letter3 = AscW(strTemp2)
                                                                                    Catch ex1 As Exception
                                                                                        errorNum = 131
                                                                                        GoTo ContinueAcrLoop2
                                                                                    End Try
                                                                                End If
                                                                            End If
                                                                        End Try
                                                                        GoTo NextAcrWordsList3A
                                                                    End If
                                                                Next
NextAcrWordsList3A:
                                                                Exit For
                                                            End If
                                                        Next
                                                    End If
                                                    Select Case ConWordDetected1
                                                        Case 1
                                                            errorNum = 132
                                                            strTemp1 = WordsList(Temp4 + Temp2 + WordsListCount - 3).ToLower()
                                                            Try
                                                                letter2 = AscW(strTemp1)
                                                            Catch ex As Exception
                                                                Try
                                                                    errorNum = 133
                                                                    letter2 = Asc(strTemp1)
                                                                Catch ex1 As Exception
                                                                    errorNum = 134
                                                                    GoTo ContinueAcrLoop2
                                                                End Try
                                                                If letter2 < 65 Then
                                                                    strTemp1 = Strings.Right(strTemp1, strTemp1.Length - 1)
                                                                    Try
                                                                        errorNum = 135
                                                                        letter2 = Asc(strTemp1)
                                                                    Catch ex1 As Exception
                                                                        errorNum = 136
                                                                        GoTo ContinueAcrLoop2
                                                                    End Try
                                                                    If letter2 < 65 Then
                                                                        errorNum = 137
                                                                        GoTo ContinueAcrLoop2
                                                                    Else
                                                                        Try
                                                                            errorNum = 138
                                                                            letter2 = AscW(strTemp1)
                                                                        Catch ex1 As Exception
                                                                            errorNum = 139
                                                                            GoTo ContinueAcrLoop2
                                                                        End Try
                                                                    End If
                                                                End If
                                                            End Try
                                                            If strToInt(AcrArray(Temp2 + ii - 4, Temp1)) = letter2 Then
                                                                NextLetterMatch = True
                                                            End If

                                                        Case 2
                                                            errorNum = 140
                                                            strTemp2 = WordsList(Temp4 + Temp2 + WordsListCount - 3).ToLower()
                                                            Try
                                                                letter3 = AscW(strTemp2)
                                                            Catch ex As Exception
                                                                Try
                                                                    letter3 = Asc(strTemp2)
                                                                Catch ex1 As Exception
                                                                    errorNum = 141
                                                                    GoTo ContinueAcrLoop2
                                                                End Try
                                                                If letter3 < 65 Then
                                                                    strTemp1 = Strings.Right(strTemp2, strTemp2.Length - 1)
                                                                    Try
                                                                        letter3 = Asc(strTemp2)
                                                                    Catch ex1 As Exception
                                                                        errorNum = 142
                                                                        GoTo ContinueAcrLoop2
                                                                    End Try
                                                                    If letter3 < 65 Then
                                                                        errorNum = 143
                                                                        GoTo ContinueAcrLoop2
                                                                    Else
                                                                        Try
                                                                            letter3 = AscW(strTemp2)
                                                                        Catch ex1 As Exception
                                                                            errorNum = 144
                                                                            GoTo ContinueAcrLoop2
                                                                        End Try
                                                                    End If
                                                                End If
                                                            End Try
                                                            If strToInt(AcrArray(Temp2 + ii - 4, Temp1)) = letter3 Then
                                                                NextLetterMatch = True
                                                            End If
                                                    End Select
                                                    errorNum = 145
                                                End If
                                                ' On a match ii is lowered again and the word is
                                                ' proper-cased when Cap is on. matchTemp is then
                                                ' extended by any connecting words skipped to reach
                                                ' it, which sit just before it, followed by the word
                                                ' itself.
                                                If NextLetterMatch Then
                                                    errorNum = 146
                                                    NextLetterMatch = False
                                                    ii = ii - 1
                                                    If WordsList(Temp4 + Temp2 + WordsListCount - 3) <> UCase(WordsList(Temp4 + Temp2 + WordsListCount - 3)) And Cap Then
                                                        WordsList(Temp4 + Temp2 + WordsListCount - 3) = StrConv(WordsList(Temp4 + Temp2 + WordsListCount - 3), VbStrConv.ProperCase)
                                                    End If
                                                    Select Case ConWordDetected1
                                                        Case 0
                                                            errorNum = 147
                                                            matchTemp = matchTemp + " " + WordsList(Temp4 + Temp2 + WordsListCount - 3)
                                                        Case 1
                                                            errorNum = 148
                                                            If Cap Then
                                                                WordsList(Temp4 + Temp2 + WordsListCount - 4) = StrConv(WordsList(Temp4 + Temp2 + WordsListCount - 4), VbStrConv.Lowercase)
                                                            End If
                                                            matchTemp = matchTemp + " " + WordsList(Temp4 + Temp2 + WordsListCount - 4) + " " + WordsList(Temp4 + Temp2 + WordsListCount - 3)
                                                        Case 2
                                                            errorNum = 149
                                                            WordsList(Temp4 + Temp2 + WordsListCount - 5) = StrConv(WordsList(Temp4 + Temp2 + WordsListCount - 5), VbStrConv.Lowercase)
                                                            WordsList(Temp4 + Temp2 + WordsListCount - 4) = StrConv(WordsList(Temp4 + Temp2 + WordsListCount - 4), VbStrConv.Lowercase)
                                                            matchTemp = matchTemp + " " + WordsList(Temp4 + Temp2 + WordsListCount - 5) + " " + WordsList(Temp4 + Temp2 + WordsListCount - 4) + " " + WordsList(Temp4 + Temp2 + WordsListCount - 3)
                                                    End Select
                                                    ' The skipped words are now in the phrase: they
                                                    ' count as inside it, so later letters append only
                                                    ' their own word and skip no second group.
                                                    If ConWordDetected1 > 0 Then ConWordDetected = ConWordDetected1 : ConWordDetected1 = 0
                                                    ' When Temp2 reaches the acronym length, the phrase
                                                    ' is complete. If it equals a definition the slot
                                                    ' already has, that definition is marked 'Document';
                                                    ' otherwise it is stored as a new one, unless its
                                                    ' last word is a single character or one of
                                                    ' LastWords.
                                                    If Temp2 = strToInt(AcrArray(2, Temp1)) Then
                                                        errorNum = 150
                                                        For Temp3 = 1 To strToInt(AcrArray(3, Temp1))
                                                            Application.DoEvents()
                                                            errorNum = 151
                                                            If matchTemp = AcrArray(10 + Temp3, Temp1) Then

                                                                If AcrArray(10 + DefMax + Temp3, Temp1) = Nothing Then
                                                                    AcrArray(10 + DefMax + Temp3, Temp1) = "Document"
                                                                Else
                                                                    ' 'Document' is eight characters long, so this test
                                                                    ' stops the label from being appended again each
                                                                    ' time the same phrase recurs. A source that already
                                                                    ' names a list or project gets it added once, after
                                                                    ' a CR.
                                                                    If Strings.Right(AcrArray(10 + DefMax + Temp3, Temp1), 8) = "Document" Then
                                                                        GoTo SkipIteration
                                                                    End If
                                                                    AcrArray(10 + DefMax + Temp3, Temp1) = AcrArray(10 + DefMax + Temp3, Temp1) + Chr(13) + "Document"
                                                                End If
SkipIteration:
                                                                errorNum = 152
                                                                GoTo NextAcrPlace

                                                            End If
                                                        Next

                                                        ' A complete phrase that ends in a single-character
                                                        ' word is not stored.
                                                        If WordsList(Temp4 + Temp2 + WordsListCount - 3).Length = 1 Then
                                                            errorNum = 153
                                                            GoTo NextAcrPlace
                                                        End If
                                                        strTemp1 = WordsList(Temp4 + Temp2 + WordsListCount - 3).ToLower()
                                                        For Temp7 = 0 To LastWords.GetUpperBound(0)
                                                            Application.DoEvents()
                                                            If strTemp1 = LastWords(Temp7) Then
                                                                errorNum = 154
                                                                GoTo NextAcrPlace
                                                            End If
                                                        Next
                                                        errorNum = 155
                                                        ' A new document definition goes to row 11 plus the
                                                        ' current count, with 'Document' in its source row,
                                                        ' and the count is raised.
                                                        AcrArray(11 + strToInt(AcrArray(3, Temp1)), Temp1) = matchTemp
                                                        AcrArray(11 + DefMax + strToInt(AcrArray(3, Temp1)), Temp1) = "Document"
                                                        AcrArray(3, Temp1) = strToInt(AcrArray(3, Temp1)) + 1
                                                        letter11 = 0
                                                        letter2 = 0
                                                        letter3 = 0
                                                        strTemp = Nothing
                                                        strTemp1 = Nothing
                                                        strTemp2 = Nothing
                                                    End If
                                                Else
                                                    errorNum = 156
                                                    GoTo ddCompletedAcr
                                                End If
                                            Next
CompletedAcr:
                                        Catch ex As Exception
                                            errorNum = 157
                                            GoTo ContinueAcrLoop2
                                        End Try
                                    Else
                                        errorNum = 158
                                        For Temp3 = 1 To strToInt(AcrArray(3, Temp1))
                                            Application.DoEvents()
                                            If matchTemp = AcrArray(10 + Temp3, Temp1) Then
                                                errorNum = 159
                                                If AcrArray(10 + DefMax + Temp3, Temp1) = Nothing Then
                                                    errorNum = 160
                                                    AcrArray(10 + DefMax + Temp3, Temp1) = "Document"
                                                Else
                                                    If Strings.Right(AcrArray(10 + DefMax + Temp3, Temp1), 8) = "Document" Then
                                                        GoTo SkipIteration2
                                                    End If
                                                    AcrArray(10 + DefMax + Temp3, Temp1) = AcrArray(10 + DefMax + Temp3, Temp1) + Chr(13) + "Document"
                                                End If
SkipIteration2:
                                                errorNum = 161
                                                GoTo NextAcrPlace
                                            End If
                                        Next
                                        errorNum = 162
                                        If WordsList(Temp4 + WordsListCount).Length = 1 Then
                                            errorNum = 163
                                            GoTo NextAcrPlace
                                        End If
                                        errorNum = 164
                                        strTemp1 = WordsList(Temp4 + WordsListCount).ToLower()
                                        For Temp7 = 0 To LastWords.GetUpperBound(0)
                                            Application.DoEvents()
                                            If strTemp1 = LastWords(Temp7) Then
                                                GoTo NextAcrPlace
                                            End If
                                        Next
                                        errorNum = 165
                                        AcrArray(11 + strToInt(AcrArray(3, Temp1)), Temp1) = matchTemp
                                        AcrArray(11 + DefMax + strToInt(AcrArray(3, Temp1)), Temp1) = "Document"
                                        AcrArray(3, Temp1) = strToInt(AcrArray(3, Temp1)) + 1
                                        letter1 = 0
                                        letter2 = 0
                                        letter3 = 0
                                        strTemp = Nothing
                                        strTemp1 = Nothing
                                        strTemp2 = Nothing
                                    End If
                                Else
                                    errorNum = 166
                                    If WordsList(Temp4 + 1).Length = 1 Then
                                        errorNum = 167
                                        GoTo NextAcrPlace
                                    End If
                                    errorNum = 168
                                    strTemp1 = WordsList(Temp4 + WordsListCount - 1).ToLower()
                                    For Temp7 = 0 To LastWords.GetUpperBound(0)
                                        Application.DoEvents()
                                        If strTemp1 = LastWords(Temp7) Then
                                            errorNum = 169
                                            GoTo NextAcrPlace
                                        End If
                                    Next
                                    errorNum = 170
                                    If WordsList(Temp4) <> UCase(WordsList(Temp4)) And Cap Then
                                        WordsList(Temp4) = StrConv(WordsList(Temp4), VbStrConv.ProperCase)
                                    End If
                                    Select Case ConWordDetected
                                        Case 0
                                            errorNum = 171
                                            If WordsList(Temp4 + 1) <> UCase(WordsList(Temp4 + 1)) And Cap Then
                                                WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.ProperCase)
                                            End If
                                            matchTemp = WordsList(Temp4) + " " + WordsList(Temp4 + 1)
                                        Case 1
                                            errorNum = 172
                                            WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.Lowercase)
                                            If WordsList(Temp4 + 2) <> UCase(WordsList(Temp4 + 2)) And Cap Then
                                                WordsList(Temp4 + 2) = StrConv(WordsList(Temp4 + 2), VbStrConv.ProperCase)
                                            End If
                                            matchTemp = WordsList(Temp4) + " " + WordsList(Temp4 + 1) + " " + WordsList(Temp4 + 2)
                                        Case 2
                                            errorNum = 173
                                            WordsList(Temp4 + 1) = StrConv(WordsList(Temp4 + 1), VbStrConv.Lowercase)
                                            WordsList(Temp4 + 2) = StrConv(WordsList(Temp4 + 2), VbStrConv.Lowercase)
                                            If WordsList(Temp4 + 3) <> UCase(WordsList(Temp4 + 3)) And Cap Then
                                                WordsList(Temp4 + 3) = StrConv(WordsList(Temp4 + 3), VbStrConv.ProperCase)
                                            End If
                                            matchTemp = WordsList(Temp4) + " " + WordsList(Temp4 + 1) + " " + WordsList(Temp4 + 2) + " " + WordsList(Temp4 + 3)
                                    End Select

                                    ' A phrase that is already a definition only has its source
                                    ' marked, as in the longer cases; otherwise it is appended as
                                    ' a new definition.
                                    For Temp3 = 1 To strToInt(AcrArray(3, Temp1))
                                        errorNum = 174
                                        Application.DoEvents()
                                        If matchTemp = AcrArray(10 + Temp3, Temp1) Then
                                            errorNum = 175
                                            If AcrArray(10 + DefMax + Temp3, Temp1) = Nothing Then
                                                AcrArray(10 + DefMax + Temp3, Temp1) = "Document"
                                            Else
                                                If Strings.Right(AcrArray(10 + DefMax + Temp3, Temp1), 8) = "Document" Then
                                                    GoTo SkipIteration3
                                                End If
                                                AcrArray(10 + DefMax + Temp3, Temp1) = AcrArray(10 + DefMax + Temp3, Temp1) + Chr(13) + "Document"
                                            End If
SkipIteration3:
                                            errorNum = 176
                                            GoTo NextAcrPlace
                                        End If
                                    Next
                                    errorNum = 177
                                    AcrArray(11 + strToInt(AcrArray(3, Temp1)), Temp1) = matchTemp
                                    AcrArray(11 + DefMax + strToInt(AcrArray(3, Temp1)), Temp1) = "Document"
                                    AcrArray(3, Temp1) = strToInt(AcrArray(3, Temp1)) + 1
                                    letter1 = 0
                                    letter2 = 0
                                    letter3 = 0
                                    strTemp = Nothing
                                    strTemp1 = Nothing
                                    strTemp2 = Nothing
                                End If
                            End If
                            errorNum = 178
ddCompletedAcr:
NextAcrPlace:
                            ' The connecting-word state must be cleared before the next
                            ' acronym in the bucket is tried, whichever way this one ended.
                            ConWordDetected = 0
                            ConWordDetected1 = 0
                            ConWordPosition = 0
                            WordsListCount = 1
                            ' A length lowered for a special character is put back here, so the
                            ' next acronym tried, and later words, see the real length.
                            If AcrLengTemp <> 0 Then
                                AcrArray(2, Temp1) = AcrLengTemp
                                AcrLengTemp = 0
                            End If
                            errorNum = 179
                        Next
                        errorNum = 180
                    End If
ContinueAcrLoop2:

                    ' Jumps to ContinueAcrLoop2 leave the acronym loop early, so a lowered length
                    ' is restored here as well; Temp1 still names the slot that was being tried.
                    If AcrLengTemp <> 0 Then
                        AcrArray(2, Temp1) = AcrLengTemp
                        AcrLengTemp = 0
                    End If
                    errorNum = 181
                    ' Progress is the definition-search share times the fraction of words done,
                    ' added to the saved base: with a share of about 26.7, word 250 of 1000 adds
                    ' about 6.7.
                    Prog = DisplayWeights(11, 2) * (Temp4 / (WordsNum + 1))
                    If Prog > DisplayWeights(11, 2) Then Prog = DisplayWeights(11, 2)
                    errorNum = 182
                    ' Assigning a Value outside Minimum to Maximum raises an error, so sums are
                    ' clamped and a failed assignment falls back to 100. Only if that also fails
                    ' is treatError called here directly.
                    Try
                        If sbrValueTemp + Prog >= 100 Then
                            sbr1.Value = 100
                        ElseIf sbrValueTemp + Prog < 0 Then
                            errorNum = 706
                            sbr1.Value = 2
                        Else
                            errorNum = 707
                            sbr1.Value = sbrValueTemp + Prog
                        End If
                    Catch
                        Try
                            errorNum = 633
                            sbr1.Value = 100
                        Catch ex As Exception
                            treatError(errorNum, errorMsg, userMessage, errorSeverity, openErrorPage, False)
                        End Try
                    End Try
                    errorNum = 634
                    Try
                        sbr2.Text = sbr1.Value.ToString() + "%"
                    Catch
                        sbr2.Text = "50%"
                    End Try
                    errorNum = 635
                    ' Connecting-word state is cleared for every word, including words that left
                    ' through an early jump.
                    ConWordDetected = 0
                    errorNum = 636
                    ConWordDetected1 = 0
                    errorNum = 637
                    ConWordPosition = 0
                    errorNum = 638
                    WordsListCount = 1
                    errorNum = 639
                Next
                errorNum = 183
                'This loop calculates the number of all searched records in all Arrays where PointNum is >0
                'Also the loop calculates, how many Acronyms have been matched in all arrays
                For Temp1 = 0 To SearchLimit
                    Application.DoEvents()
                    Try
                        ' As in the white-list search, the first bucket beyond AcrArray ends the
                        ' count, since the jump target lies after the loop.
                        testVar = AcrArray(1, (Temp1 * 100) + 1)
                    Catch
                        GoTo ContinueloopPoint2
                    End Try

                    ' AcrMatch ends as the number of acronyms with at least one definition, and
                    ' Match as the total number of definitions. Both are counted only when the
                    ' definition search ran; otherwise they keep the 0 set before the first scan.
                    If strToInt(AcrArray(1, (Temp1 * 100) + 1)) > 0 Then
                        For Temp2 = 1 To strToInt(AcrArray(1, (Temp1 * 100) + 1))

                            If strToInt(AcrArray(3, (Temp1 * 100) + Temp2)) > 0 Then
                                AcrMatch += 1
                                Match = Match + strToInt(AcrArray(3, (Temp1 * 100) + Temp2))
                            End If

                        Next
                    End If
                Next
            End If
ContinueloopPoint2:

            errorNum = 184
            strTemp = Nothing
            ' The bar is forced to 100% whatever the summed shares reached.
            sbr1.Value = 100
            sbr2.Text = "100%"
            errorNum = 185
            ' The text and word arrays are released before frmResults opens, while AcrArray, Match
            ' and AcrMatch stay filled.
            Source = Nothing
            Words = Nothing
            WordsList = Nothing
            lblAnalyze.Text = "Please Wait"
            aut = True
            frmResults.Show()
            Me.Visible = False

            errorNum = 185
        Catch ex As Exception
            ' Errors not handled above reach treatError with the exception and the stage number,
            ' message and severity set most recently.
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub
End Class
