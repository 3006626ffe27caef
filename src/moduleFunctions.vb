Module moduleFunctions

    ''' <summary>
    ''' This reads Settings.txt from the current directory into the ByRef parameters, and also into
    ''' TwoMonitors and TwoMinitorsTipdisplayed, which are not parameters. The return value is
    ''' AutoBackup boxed as Object. With no file present, defaults are used and the nine built-in
    ''' projects fill slots 0 to 8.
    ''' </summary>
    Function getSettings(ByRef AutoBackup As Boolean, ByRef BackupLoc As String, ByRef Bdate As String, ByRef Btime As String, ByRef UseNumber As Boolean, ByRef UseSecialChars As Boolean, ByRef UseArticles As Boolean, ByRef UsePlural As Boolean, _
    ByRef UseLower As Boolean, ByRef BL As Boolean, ByRef BLloc As String, ByRef WL As Boolean, ByRef WLloc As String, ByRef DS As Boolean, ByRef Projects(,) As String, ByRef Skin As String, ByRef SearchEngine As String, ByRef BuiltInProjects(,) As String, _
    ByRef FirstUse As Boolean, ByRef Cap As Boolean) As Object

        '******************************************************************************************
        'Name: getSettings
        'Type: Function
        'Scope: locally
        '
        '"By Reference" Parameters: AutoBackup - Boolean, auto back up is enabled(True) or disabled (false).
        '                           BackupLoc - String, location of the Back up file.
        '                           Bdate - String, Back up date in format mm/dd/yyyy.
        '                           Btime - String, Back up time in format hh1:mm hh2.
        '                           BL - Boolean, use and update BL
        '                           WL - Boolean, use and update WL
        '                           DS - Boolean, display tips warnings
        '                           Projects - Array of Strings, List of Projects (custom and built-in)
        '
        'Description: Get the Settings from the Settings.txt file
        '
        'Date of Creation: 4/12/2008
        'Change history:
        '
        ' Who   When        What
        '
        '******************************************************************************************

        errorNum = 401
        ' errorNum marks the step reached, so treatError can report where the failure happened.
        userMessage = "Unable to read settings"
        errorSeverity = 2

        Try

            '----------------------------
            'BuiltInProjects
            '----------------------------
            'The first column is the Project Name. The second column is the Project location
            BuiltInProjects(0, 0) = "Astronomy"
            BuiltInProjects(1, 0) = "Atmospheric Research"
            BuiltInProjects(2, 0) = "Chemistry"
            BuiltInProjects(3, 0) = "DoD"
            BuiltInProjects(4, 0) = "Medical"
            BuiltInProjects(5, 0) = "NASA"
            BuiltInProjects(6, 0) = "Telecommunications"
            BuiltInProjects(7, 0) = "US Government"
            BuiltInProjects(8, 0) = "US Military"
            '----------------------------

            '-----------------------------------
            'Get the Sittings from the file
            '------------------------------------
            Dim objStreamReader As System.IO.StreamReader
            Dim i As Int16
            Dim j As Int16
            Dim temp As String
            Dim fields() As String

            ' Slots that the file does not fill stay empty, so a list removed since the last read
            ' is not kept, or shown twice, from what the array held before.
            ReDim Projects(2, NumOfProj - 1)
            ' The relative path depends on the current directory, not the application folder.
            If System.IO.File.Exists("Settings.txt") = True Then
                'Open the file
                objStreamReader = System.IO.File.OpenText("Settings.txt")

                i = 1
                Do While objStreamReader.Peek <> -1
                    '------------------------------------
                    'Get the Values into variables
                    '------------------------------------
                    'Get the first line
                    If i = 1 Then
                        'Check if what was aleady read is the line where the version number is specified
                        temp = objStreamReader.ReadLine
                        ' Only the first field is checked. The version text after the comma is not
                        ' read.
                        fields = Split(temp, ",")
                        'If not, then recreate that file with any entry
                        If fields(0) <> "version" Then
                            fields = Nothing
                            objStreamReader.Close()
                            ' This jumps past the Lite override and the normal exit into the
                            ' rebuild below. The reader is closed first because the rebuild
                            ' reopens the same file. Any first line not starting with "version,"
                            ' lands here, including an empty line.
                            GoTo EditSettings
                        End If
                        'Get the second line
                    ElseIf i = 2 Then
                        'Get the AutoBackup, BackupLoc, Bdate, UseNumber variables
                        temp = objStreamReader.ReadLine
                        ' The Boolean fields are converted from the text "True" or "False" that
                        ' updateSettingsFile writes. Any other text raises an exception, which
                        ' ends in treatError. The field order must match the line built in
                        ' updateSettingsFile.
                        fields = Split(temp, "><")
                        AutoBackup = fields(0)
                        BackupLoc = fields(1)
                        Bdate = fields(2)
                        Btime = fields(3)
                        UseNumber = fields(4)
                        UseSecialChars = fields(5)
                        UseArticles = fields(6)
                        ' The field count on this line identifies the stored layout: 7, 9 or 13
                        ' fields, or otherwise the full 15 that updateSettingsFile writes. Fields
                        ' missing from a shorter layout get fixed defaults. A count outside these
                        ' values takes the last branch, where a line shorter than 15 fields raises
                        ' an exception that goes to treatError.
                        If fields.Length = 7 Then
                            'Version 3.0.0 - just adding Plural and Skin
                            UsePlural = True
                            Skin = "None"
                            UseLower = True
                            SearchEngine = "abbreviations"
                            FirstUse = True
                            Cap = False
                            ' These two are module variables written directly.
                            TwoMonitors = False
                            TwoMinitorsTipdisplayed = False
                        ElseIf fields.Length = 9 Then
                            UsePlural = fields(7)
                            Skin = fields(8)
                            'Version 3.0.1 - just adding Lower
                            UseLower = True
                            SearchEngine = "abbreviations"
                            FirstUse = True
                            Cap = False
                            TwoMonitors = False
                            TwoMinitorsTipdisplayed = False
                        ElseIf fields.Length = 13 Then
                            'Version 3.4.0 - add Search Engine and FirstUse
                            UsePlural = fields(7)
                            Skin = fields(8)
                            UseLower = fields(9)
                            SearchEngine = fields(10)
                            FirstUse = fields(11)
                            Cap = fields(12)
                            TwoMonitors = False
                            TwoMinitorsTipdisplayed = False
                        Else
                            'Version 4.50
                            UsePlural = fields(7)
                            Skin = fields(8)
                            UseLower = fields(9)
                            SearchEngine = fields(10)
                            FirstUse = fields(11)
                            Cap = fields(12)
                            TwoMonitors = fields(13)
                            TwoMinitorsTipdisplayed = fields(14)
                        End If
                        fields = Nothing
                        'Get the third line
                    ElseIf i = 3 Then
                        'Get the BL Boolean variable and BLloc string
                        temp = objStreamReader.ReadLine
                        fields = Split(temp, "><")
                        BL = fields(0)
                        BLloc = fields(1)
                        fields = Nothing

                        'Get the forth line
                    ElseIf i = 4 Then
                        'Get the WL Boolean variable and WLloc string
                        temp = objStreamReader.ReadLine
                        fields = Split(temp, "><")
                        WL = fields(0)
                        WLloc = fields(1)
                        fields = Nothing

                        'Get the fifth line
                    ElseIf i = 5 Then
                        'Get the DS Boolean variable 
                        DS = objStreamReader.ReadLine

                        'Get the Projects
                    ElseIf i = NumOfProj + 6 Then
                        GoTo exitLoop
                    Else
                        'Read one line with one project:project name - user name and put it into projects
                        temp = objStreamReader.ReadLine
                        fields = Split(temp, "><")
                        Projects(0, i - 6) = fields(0)
                        Projects(1, i - 6) = fields(1)
                        Projects(2, i - 6) = fields(2)
                        fields = Nothing
                    End If

                    i = i + 1

                Loop
                errorNum = 402
                If FirstUse Then
                    For j = 0 To 8
                        'Update the screen and orange the label
                        Application.DoEvents()

                        ' At this point i - 6 is the number of project lines read. Built-ins are
                        ' appended after them: with 3 projects read, they fill slots 3 to 11.
                        ' Projects must have room for that count plus 9.
                        Projects(0, i - 6 + j) = BuiltInProjects(j, 0)
                        Projects(1, i - 6 + j) = BuiltInProjects(j, 1)
                        Projects(2, i - 6 + j) = "Built-in Project List"
                    Next
                End If
exitLoop:

                errorNum = 403
                objStreamReader.Close()

            Else
                '------------------------------------
                'Define BL and WL use as True and BL as False. Support file (Blacklist.txt and Whitelist.txt) located in the app directory.
                '------------------------------------
                WL = True
                ' BL and WL files are then expected in the current directory.
                BL = True
                DS = True
                AutoBackup = False
                BackupLoc = "NotDefined"
                BLloc = My.Computer.FileSystem.CurrentDirectory
                WLloc = My.Computer.FileSystem.CurrentDirectory

                UseNumber = True
                UseSecialChars = True
                UseArticles = True
                UsePlural = True
                UseLower = True
                Skin = defaultSkin
                SearchEngine = "abbreviations"
                TwoMonitors = False
                TwoMinitorsTipdisplayed = False

                For i = 0 To 8
                    'Update the screen and orange the label
                    Application.DoEvents()

                    Projects(0, i) = BuiltInProjects(i, 0)
                    Projects(1, i) = BuiltInProjects(i, 1)
                    Projects(2, i) = "Built-in Project List"
                Next

                FirstUse = True
                Cap = False
            End If

            '--------------------------------
            'If Lite version than disable back up, BL and WL
            '--------------------------------
            errorNum = 404
            ' Lite settings override whatever the file held. This applies only on this path: the
            ' rebuild path reached through EditSettings never passes here.
            If Lite Then
                WL = False
                BL = False
                AutoBackup = False
                BackupLoc = "NotDefined"
                BLloc = My.Computer.FileSystem.CurrentDirectory
                WLloc = My.Computer.FileSystem.CurrentDirectory
                FirstUse = False
                Cap = False
            End If
            GoTo exitSettings

EditSettings:

            '-----------------------------
            'Reset the values of Settings.txt and create it with the proper syntax
            '------------------------------
            'This is used when there is an error in the Settings file or the file contains no lines
            'Since this file used to be without "version" this is useful when the user upgrade from a release without "version"

            'But we must first save the current Blacklist.txt and Whitelist.txt files, and only then delete the Settings.tx file
            'Application version and Defaults

            BackupLoc = "NotDefined"
            UseNumber = True
            UseSecialChars = True
            UseArticles = True
            BLloc = My.Computer.FileSystem.CurrentDirectory
            WLloc = My.Computer.FileSystem.CurrentDirectory
            UsePlural = True
            Skin = "None"
            UseLower = True
            SearchEngine = "abbreviations"
            FirstUse = True
            Cap = False
            TwoMonitors = False
            TwoMinitorsTipdisplayed = False
            'Go over the current Settings.txt file and get the BL and WL location and save them into the new file

            errorNum = 406
            If System.IO.File.Exists("Settings.txt") = True Then
                objStreamReader = System.IO.File.OpenText("Settings.txt")

                i = 1
                Do While objStreamReader.Peek <> -1
                    If i = 1 Then
                        ' The legacy first three lines read "True" or "False". Only "False" turns
                        ' a setting off, so an empty or other line keeps the default, True.
                        BL = objStreamReader.ReadLine <> "False"
                    ElseIf i = 2 Then
                        WL = objStreamReader.ReadLine <> "False"
                    ElseIf i = 3 Then
                        DS = objStreamReader.ReadLine <> "False"
                    ElseIf i = NumOfProj + 4 Then
                        GoTo exitLoop2
                    Else
                        temp = objStreamReader.ReadLine
                        fields = Split(temp, ",")
                        Projects(0, i - 4) = fields(0)
                        Projects(1, i - 4) = fields(1)
                        Projects(2, i - 4) = My.Computer.FileSystem.CurrentDirectory
                        fields = Nothing
                    End If

                    i = i + 1

                Loop
                FirstUse = True
exitLoop2:

                errorNum = 407
                objStreamReader.Close()
            End If
            'Create the new Settings.txt file
            errorNum = 408
            ' updateSettingsFile clears FirstUse through its ByRef parameter. After a rebuild the
            ' caller therefore sees FirstUse = False, and the built-in projects are not appended
            ' in this run.
            updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)
            errorNum = 409

exitSettings:
            errorNum = 410

        Catch ex As Exception
            ' No dontExitApp is passed, so the application exits after reporting.
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage)
        End Try

        Return AutoBackup

    End Function

    Sub updateSettingsFile(ByRef AutoBackup As Boolean, ByRef BackupLoc As String, ByRef Bdate As String, ByRef Btime As String, ByRef UseNumber As Boolean, ByRef UseSecialChars As Boolean, ByRef UseArticles As Boolean, ByRef UsePlural As Boolean, _
    ByRef UseLower As Boolean, ByRef BL As Boolean, ByRef BLloc As String, ByRef WL As Boolean, ByRef WLloc As String, ByRef DS As Boolean, ByRef Projects(,) As String, ByRef Skin As String, ByRef SearchEngine As String, ByRef version As String, _
    ByRef FirstUse As Boolean, ByRef Cap As Boolean, ByRef TwoMonitors As Boolean, ByRef TwoMinitorsTipdisplayed As Boolean)


        '******************************************************************************************
        'Name: updateSettingsFile
        'Type: Sub
        'Scope: locally
        '
        '"By Reference" Parameters: AutoBackup - Boolean, auto back up is enabled(True) or disabled (false).
        '                           BackupLoc - String, location of the Back up file.
        '                           Bdate - String, Back up date in format mm/dd/yyyy.
        '                           Btime - String, Back up time in format hh1:mm hh2.
        '                           BL - Boolean, use and update BL
        '                           WL - Boolean, use and update WL
        '                           DS - Boolean, display tips warnings
        '                           Projects - Array of Strings, List of Projects (custom and built-in)
        '                           version - application version. 
        '
        'Description: Update of Settings file
        'Date of Creation: 4/12/2008
        'Change history:
        '
        ' Who   When        What
        '
        '******************************************************************************************

        errorNum = 411
        userMessage = "Unable to update settings." & vbCrLf & "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." & vbCrLf & "Please contact your system administrator to request access."
        errorSeverity = 2

        Dim temp As String
        Dim temp1 As String
        Dim i As Int16

        ' FirstUse is cleared before the text is built, so the stored value is always False. The
        ' caller's variable also ends False, because the parameter is ByRef.
        Try

            'Reset the FirstUse variable (so upon next login the built-in project won't be automaticly added
            FirstUse = False

            errorNum = 685

            'Create the new line with the Auto Backup, BL, and WL and save into a temp variables

            temp = "version," & version & vbCrLf & AutoBackup.ToString & "><" & BackupLoc & "><" & Bdate & "><" & Btime & "><" & UseNumber & "><" & UseSecialChars.ToString & "><" & UseArticles.ToString & "><" & UsePlural.ToString & "><" & Skin & "><" & UseLower.ToString & "><" & SearchEngine & "><" _
                    & FirstUse & "><" & Cap & "><" & TwoMonitors & "><" & TwoMinitorsTipdisplayed & vbCrLf & BL.ToString & "><" & BLloc & vbCrLf & WL.ToString & "><" & WLloc _
                    & vbCrLf & DS.ToString

            errorNum = 686

            For i = 0 To NumOfProj - 1
                'Update the screen and orange the label
                Application.DoEvents()

                errorNum = 687

                ' Projects with an empty name are skipped, so the file is packed. After the next
                ' read, project positions in the array can differ from the ones held now.
                If Projects(0, i) <> vbNullString Then
                    errorNum = 688

                    temp1 = Projects(0, i) & "><" & Projects(1, i) & "><" & Projects(2, i)
                    errorNum = 689
                    temp = temp & vbCrLf & temp1
                    errorNum = 690

                End If
            Next

            errorNum = 691
            ' Both branches write the same text. Between Delete and CreateText no Settings.txt
            ' exists. A failure there leaves none, and the next getSettings falls back to the
            ' defaults.
            If System.IO.File.Exists("Settings.txt") = True Then
                errorNum = 692

                '------------------------------------------------
                'Delete the Settings.txt file and update the 2 lines with Auto Backup, BL and WL variables
                '------------------------------------------------
                Try
                    System.IO.File.Delete("Settings.txt")
                    errorNum = 693
                    Dim objWriter As System.IO.StreamWriter
                    objWriter = System.IO.File.CreateText("Settings.txt")
                    errorNum = 694
                    objWriter.Write(temp)
                    errorNum = 695
                    objWriter.Close()
                    errorNum = 696

                Catch ex As Exception
                    ' Write errors only show a message here. The application keeps running.
                    MsgBox(userMessage, MsgBoxStyle.Exclamation, AppTitle)

                End Try

            Else
                errorNum = 697

                '------------------------------------------------
                'Create the settings file and update 2 lines with Auto Backup, BL and WL variables
                '------------------------------------------------
                Try
                    errorNum = 698
                    Dim objWriter As System.IO.StreamWriter
                    objWriter = System.IO.File.CreateText("Settings.txt")
                    errorNum = 699
                    objWriter.Write(temp)
                    errorNum = 700
                    objWriter.Close()
                    errorNum = 701

                Catch ex As Exception
                    MsgBox(userMessage, MsgBoxStyle.Exclamation, AppTitle)
                End Try

            End If
            errorNum = 702


            temp = Nothing
            temp1 = Nothing
        Catch ex As Exception
            MsgBox(userMessage, MsgBoxStyle.Exclamation, AppTitle)
        End Try

    End Sub
    ''' <summary>
    ''' File layout: a document name, "@/sig", the signature, "@/docName", then one record per grid
    ''' row. Each record holds nine fields in the order AddRem, Acronym, DefNum, DefCount,
    ''' Definition, Source, Sel, Addtodb, Addtoproj. Each field ends in "@/col" except the last,
    ''' which ends in "@/row". openFile parses exactly this order.
    ''' </summary>
    Sub saveFile(ByRef doc As String, ByVal savedFileName As String)
        '******************************************************************************************
        'Name: saveFile
        'Type: Sub
        'Scope: locally
        '
        '"By Reference" Parameters: doc - String, name of the document
        'Parameters: savedFileName - String, path of the saved file
        '
        'Description: Save the File
        '
        'Date of Creation: 4/12/2008
        'Change history:
        '
        ' Who   When        What
        '
        '******************************************************************************************

        Dim sig As Integer
        Try
            '----------------------------------------
            'Calculate a signature of the document (Length and each letters ASCII value)
            '----------------------------------------    
            sig = 0
            ' The dimming and frmSaving are undone at the end, or in the Catch when an exception
            ' occurs.
            frmResults.Opacity = 0.9
            frmSaving.Label1.Text = "Saving"
            frmSaving.Show()

            errorNum = 711
            Dim position As Integer
            Dim lettLen As Short
            Dim savedDoc As String
            ' lettLen is a Short, so a document name longer than 32767 characters overflows here.
            ' The outer Catch then reports that the table cannot be saved.
            ' The signature is of the name that the header below holds: once a saved table has been
            ' opened, that is the saved file's own name.
            savedDoc = If(savedDocOpened, savedFileName, doc)
            lettLen = Len(savedDoc)
            For position = 0 To lettLen - 1
                'Update the screen and orange the label
                Application.DoEvents()

                ' Right keeps the suffix that starts at position, and AscW reads its first
                ' character. Each step therefore adds the character at position.
                savedDoc = Right(savedDoc, lettLen - position)
                errorNum = 712
                ' The division is floating point and the result is rounded back into an Integer
                ' with banker's rounding, so the value is not a plain right shift. For example,
                ' "AB" gives 0 → 65, then 65 / 2 = 32.5 rounds to 32, plus 66 = 98. Because the
                ' running value is halved before each add, it stays below 131072 and never
                ' overflows. Later characters weigh most.
                sig = sig / 2
                sig = sig + AscW(savedDoc)
            Next position
            savedDoc = vbNullString

            Dim tempDoc As String
            If savedDocOpened Then
                errorNum = 713
                tempDoc = savedFileName & "@/sig" & sig.ToString & "@/docName"
            Else
                errorNum = 714
                tempDoc = doc & "@/sig" & sig.ToString & "@/docName"
            End If

            '----------------------------
            ' Save the Results table as a stream
            '----------------------------
            errorNum = 715
            Dim rowCount As Int32 = frmResults.tblResults.RowCount
            errorNum = 716
            Dim x As Int32

            For x = 0 To rowCount - 1
                'Update the screen and orange the label
                Application.DoEvents()

                ' AddRem is matched by reference against Apply and Cancel.
                If frmResults.tblResults.Item("AddRem", x).Value Is Apply Then
                    errorNum = 717
                    tempDoc = tempDoc & "Apply" & "@/col"
                ElseIf frmResults.tblResults.Item("AddRem", x).Value Is Cancel Then
                    errorNum = 718
                    tempDoc = tempDoc & "Cancel" & "@/col"
                Else
                    errorNum = 719
                    tempDoc = tempDoc & "AddRemNothing" & "@/col"
                End If

                ' With late binding, an empty string also compares equal to Nothing, so an empty
                ' cell is stored as the marker text. A cell whose text equals a marker, or
                ' contains "@/col" or "@/row", does not come back unchanged in openFile.
                If frmResults.tblResults.Item("Acronym", x).Value <> Nothing Then
                    errorNum = 720
                    tempDoc = tempDoc & frmResults.tblResults.Item("Acronym", x).Value & "@/col"
                Else
                    errorNum = 721
                    tempDoc = tempDoc & "AcronymNothing" & "@/col"
                End If


                If frmResults.tblResults.Item("DefNum", x).Value <> Nothing Then
                    errorNum = 722
                    tempDoc = tempDoc & frmResults.tblResults.Item("DefNum", x).Value.ToString & "@/col"
                Else
                    errorNum = 723
                    tempDoc = tempDoc & "DefNumNothing" & "@/col"
                End If


                If frmResults.tblResults.Item("DefCount", x).Value <> Nothing Then
                    errorNum = 724
                    tempDoc = tempDoc & frmResults.tblResults.Item("DefCount", x).Value.ToString & "@/col"
                Else
                    errorNum = 725
                    tempDoc = tempDoc & "DefCountNothing" & "@/col"
                End If


                If frmResults.tblResults.Item("Definition", x).Value <> Nothing Then
                    errorNum = 726
                    tempDoc = tempDoc & frmResults.tblResults.Item("Definition", x).Value & "@/col"
                Else
                    errorNum = 727
                    tempDoc = tempDoc & "DefinitionNothing" & "@/col"
                End If


                If frmResults.tblResults.Item("Source", x).Value <> Nothing Then
                    errorNum = 728
                    tempDoc = tempDoc & frmResults.tblResults.Item("Source", x).Value & "@/col"
                Else
                    errorNum = 729
                    tempDoc = tempDoc & "SourceNothing" & "@/col"
                End If


                If frmResults.tblResults.Item("Sel", x).Value <> Nothing Then
                    errorNum = 730
                    ' A Sel value of 1 is stored as "True", which is the only value openFile
                    ' restores as selected.
                    If frmResults.tblResults.Item("Sel", x).Value = 1 Then
                        errorNum = 731
                        tempDoc = tempDoc & "True" & "@/col"
                    Else
                        errorNum = 732
                        tempDoc = tempDoc & frmResults.tblResults.Item("Sel", x).Value.ToString & "@/col"
                    End If
                Else
                    errorNum = 733
                    tempDoc = tempDoc & "SelNothing" & "@/col"
                End If

                If frmResults.tblResults.Item("Addtodb", x).Value <> Nothing Then
                    errorNum = 734
                    tempDoc = tempDoc & frmResults.tblResults.Item("Addtodb", x).Value.ToString & "@/col"
                Else
                    errorNum = 735
                    tempDoc = tempDoc & "AddtodbNothing" & "@/col"
                End If

                If frmResults.tblResults.Item("Addtoproj", x).Value <> Nothing Then
                    errorNum = 736
                    ' Because the last field ends with "@/row", the file always ends with an empty
                    ' record, which openFile drops.
                    tempDoc = tempDoc & frmResults.tblResults.Item("Addtoproj", x).Value.ToString & "@/row"
                Else
                    errorNum = 737
                    tempDoc = tempDoc & "AddtoprojNothing" & "@/row"
                End If
            Next x

            Try
                'Create the file; Using closes it also when the write fails
                Using objStreamWriter As System.IO.StreamWriter = System.IO.File.CreateText(savedFileName)

                'Write the text
                objStreamWriter.Write(tempDoc)

                'Close the file.
                End Using
            Catch ex As Exception
                MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
            End Try

            errorNum = 739
            ' The entry is added to the recent list even when the write above failed, since that
            ' failure is caught there.
            MRUupdate(savedFileName, MRU)

            errorNum = 739
            frmResults.Enabled = True
            frmResults.Opacity = 1

            errorNum = 740
            frmSaving.Close()
        Catch ex As Exception
            frmResults.Enabled = True : frmResults.Opacity = 1 : frmSaving.Close()
            MsgBox("Can't save Results Table" & vbCr & ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' This routine has no Try block, so any failure while reading or filling the grid reaches the
    ''' caller. errorNum only records the last step passed.
    ''' </summary>
    Sub openFile(ByVal savedFileName As String)
        '******************************************************************************************
        'Name: openFile
        'Type: Sub
        'Scope: locally
        '
        'Parameters: savedFileName - String, path of the saved file
        '
        'Description: Open the file and hand the data to frmResults (if signature is valid)
        '
        'Date of Creation: 12/29/2009
        'Change history:
        '
        ' Who   When        What
        '
        '******************************************************************************************

        Dim sig As Integer
        Dim AcrDefFound As Integer = 0
        Dim AcrDefFoundNoDef As Integer = 0
        Dim a As Int32
        Dim doc As String = ""
        Dim strDoc As String
        Dim vScrollBarHeight As Int16

        frmSaving.Label1.Text = "Loading"
        frmSaving.Show()

        '----------------------------
        ' Get the values to the stream from file
        '----------------------------

        errorNum = 741
        Using objStreamReaderx As System.IO.TextReader = New System.IO.StreamReader(savedFileName)
            strDoc = objStreamReaderx.ReadToEnd
        End Using
        errorNum = 742

        Dim chunks() As String
        ' chunks(0) is the header up to "@/docName" and chunks(1) is the table. Only the first two
        ' pieces are used.
        chunks = Split(strDoc, "@/docName")


        Dim lines() As String
        errorNum = 743
        lines = Split(chunks(0), "@/sig")

        errorNum = 744
        doc = lines(0)

        errorNum = 745
        Dim savedsig As Integer
        ' The signature is checked against the text before "@/sig". That text is also what gets
        ' shown as the document name.
        savedsig = strToInt(lines(1))

        '----------------------------------------
        'Verify the signature of the document (Length and each letters ASCII value)
        '----------------------------------------    
        errorNum = 746
        Dim position As Int16
        Dim lettLen As Int16
        Dim savedDoc As String
        lettLen = (Len(doc))
        savedDoc = doc
        ' This must stay identical to the signature loop in saveFile, down to the rounding of sig
        ' / 2. Any change makes every previously saved file fail the check. sig starts at 0 as the
        ' Integer default.
        For position = 0 To lettLen - 1
            'Update the screen and orange the label
            Application.DoEvents()

            savedDoc = Right(savedDoc, lettLen - position)
            errorNum = 747
            sig = sig / 2
            sig = sig + AscW(savedDoc)
        Next position
        savedDoc = vbNullString

        ' On a mismatch nothing is loaded.
        If sig <> savedsig Then
            MsgBox("The file is not valid")
            frmSaving.Close()
        Else
            savedDocOpened = True
            saveDocName = savedFileName

            errorNum = 748

            '--------------------------
            ' Hand the data to frmResults
            '--------------------------
            Dim noRows As Int32
            Dim lines1() As String
            lines1 = Split(chunks(1), "@/row")
            ' saveFile ends every row with "@/row", so Split leaves an empty last element that is
            ' dropped here. noRows is the index of the last real row: three saved rows split into
            ' four elements, and noRows = 2.
            If lines1(lines1.GetUpperBound(0)) = "" Then
                errorNum = 749
                noRows = lines1.GetUpperBound(0) - 1
            Else
                errorNum = 750
                noRows = lines1.GetUpperBound(0)
            End If


            errorNum = 751
            frmResults.Visible = False

            '------------------------------------
            'Copy the table to frmResults
            '------------------------------------
            frmResults.tblResults.Rows.Clear()
            Busy = "Free"
            col = Color.Lavender


            If Trial = True Then
                'If this is the Trial version
                frmResults.PROToolStripMenuItem1.Text = "Register"
                frmResults.DeactivateSWToolStripMenuItem1.Enabled = False
                frmResults.DeactivateSWToolStripMenuItem1.Visible = False
            ElseIf Lite = True Then
                'If this is the Lite version
            Else
                'If this is the Full version
                AppTitle = "ElreFen PRO"
                frmResults.PROToolStripMenuItem1.Enabled = False
                frmResults.PROToolStripMenuItem1.Visible = False
            End If

            '-----------------------
            'Hide some columns
            '------------------------
            errorNum = 752
            frmResults.tblResults.Columns("DefNum").Visible = False
            frmResults.tblResults.Columns("DefCount").Visible = False

            frmResults.tblResults.RowHeadersVisible = False

            'Add necessary NO of rows
            For a = 0 To noRows
                errorNum = 753
                frmResults.tblResults.Rows.Add()
            Next

            aut = True

            'Goes over the lines with the acronyms and updated their properties with the saved file
            For a = 0 To noRows
                'Update the screen and orange the label
                Application.DoEvents()

                Dim rowFields() As String
                errorNum = 754
                ' The indices follow the saveFile order: 0 AddRem, 1 Acronym, 2 DefNum, 3
                ' DefCount, 4 Definition, 5 Source, 6 Sel, 7 Addtodb, 8 Addtoproj. A record with
                ' fewer fields raises an index error.
                rowFields = Split(lines1(a), "@/col")

                If rowFields(2) <> "DefNumNothing" Then
                    errorNum = 755
                    frmResults.tblResults.Item("DefNum", a).Value = rowFields(2)
                End If

                If rowFields(3) <> "DefCountNothing" Then
                    errorNum = 756
                    frmResults.tblResults.Item("DefCount", a).Value = rowFields(3)
                End If

                If rowFields(4) <> "DefinitionNothing" Then
                    errorNum = 757
                    frmResults.tblResults.Item("Definition", a).Value = rowFields(4)
                End If
                frmResults.tblResults.Item("Definition", a).ToolTipText = "Click to edit"


                errorNum = 758
                If rowFields(5) <> "SourceNothing" Then
                    errorNum = 759
                    frmResults.tblResults.Item("Source", a).Value = rowFields(5)
                End If


                ' Only the text "True" restores the selection. Any other saved Sel value leaves
                ' the cell empty and greys the definition.
                If rowFields(6) = "True" Then
                    errorNum = 760
                    frmResults.tblResults.Item("Sel", a).Value = True
                Else
                    errorNum = 761
                    frmResults.tblResults.Item("Definition", a).Style.ForeColor = Color.Gray
                End If

                ' Rows with an AddRem marker are acronym header rows. Rows saved as
                ' "AddRemNothing" are further definitions belonging to the header above them, and
                ' their Acronym cell is locked at 941.
                If rowFields(0) <> "AddRemNothing" Then
                    If rowFields(1) <> "AcronymNothing" Then
                        errorNum = 762
                        frmResults.tblResults.Item("Acronym", a).Value = rowFields(1)
                    Else
                        errorNum = 763
                        frmResults.tblResults.Item("Acronym", a).Value = ""
                    End If
                    frmResults.tblResults.Item("Acronym", a).ToolTipText = "Click to edit"
                    AcrDefFound = AcrDefFound + 1

                    ' This counts header rows that carry a DefNum.
                    If rowFields(2) <> "DefNumNothing" Then
                        errorNum = 764
                        AcrDefFoundNoDef = AcrDefFoundNoDef + 1
                    End If

                    errorNum = 765
                    frmResults.tblResults.Item("Find", a).Value = Search
                    errorNum = 766
                    frmResults.tblResults.Item("Find", a).ToolTipText = "Click to find the first instance of Acronym in the document"
                    errorNum = 767
                    frmResults.tblResults.Item("SearchWeb", a).Value = Search1
                    errorNum = 768
                    frmResults.tblResults.Item("SearchWeb", a).ToolTipText = "Click to find the definition on the WEB"

                    errorNum = 769
                    Dim addToDbCell As New DataGridViewComboBoxCell
                    Dim addToProjCell As New DataGridViewComboBoxCell


                    If Not Lite Then
                        errorNum = 770
                        With addToDbCell
                            'Add items to Combo Box
                            .Items.Add("White List")
                            .Items.Add("Black List")
                            .Items.Add("")
                            If rowFields(7) <> "AddtodbNothing" Then
                                addToDbCell.Value = rowFields(7)
                            End If
                        End With
                        errorNum = 771
                        frmResults.tblResults.Item("Addtodb", a) = addToDbCell


                        With addToProjCell
                            'Add items to Combo Box
                            errorNum = 772
                            Dim x3 As Int16
                            For x3 = 0 To NumOfProj - 1
                                'Update the screen and orange the label
                                Application.DoEvents()

                                errorNum = 773
                                'If Project is not empty and is displayed
                                If Projects(0, x3) <> vbNullString And Projects(1, x3) = "1" Then
                                    'Check if the Project is not in already among the built-in projects (already exists in the combobox)
                                    Dim found As Boolean = False
                                    errorNum = 774
                                    'Go over the Built-in projects and check if the project is in it
                                    Dim y As Int16
                                    ' A name that equals any built-in project name is never added
                                    ' here.
                                    For y = 0 To BuiltInProjects.GetUpperBound(0)
                                        'Update the screen and orange the label
                                        Application.DoEvents()
                                        If Projects(0, x3) = BuiltInProjects(y, 0) Then
                                            found = True
                                            Exit For
                                        End If
                                    Next
                                    'If the projects is not among the Built-in projects, then add to the combobox
                                    If Not found Then
                                        .Items.Add(Projects(0, x3))
                                    End If
                                End If
                            Next
                            .Items.Add("")
                            If rowFields(8) <> "AddtoprojNothing" Then
                                errorNum = 775
                                ' DataGridView reports a data error when a combo box cell's value
                                ' is not among its items. A saved project that is no longer listed
                                ' above would do that.
                                addToProjCell.Value = rowFields(8)
                            End If
                            errorNum = 776
                            frmResults.tblResults.Item("Addtoproj", a) = addToProjCell
                        End With
                    Else
                        errorNum = 777
                        frmResults.tblResults.Item("Addtodb", a).ReadOnly = True
                    End If

                    Dim z As Int16
                    'Get the no of definitions under that acroynm and up the rows colors
                    If rowFields(2) <> "DefNumNothing" Then
                        errorNum = 778
                        ' A header with DefNum n colours its own row and the next n - 1 rows. For
                        ' example, DefNum 3 colours rows a, a+1 and a+2. Those rows must exist
                        ' within the table, or the row index goes out of range.
                        z = strToInt(rowFields(2)) - 1
                    Else
                        z = 0
                    End If

                    Dim y2 As Int16
                    For y2 = 0 To z
                        'Update the screen and orange the label
                        Application.DoEvents()
                        Dim v As Int16
                        ' Cells 0 to 10 are coloured, so the grid needs at least 11 columns.
                        For v = 0 To 10
                            'Update the screen and orange the label
                            Application.DoEvents()
                            errorNum = 779
                            frmResults.tblResults.Rows(a + y2).Cells(v).Style.BackColor = col
                        Next
                    Next

                    'Switch the colors
                    errorNum = 780
                    If col = Color.White Then
                        col = Color.Lavender
                    Else
                        col = Color.White
                    End If

                    'Let's see if the user chose to Cancel the AddRem
                    If rowFields(0) = "Apply" Then
                        errorNum = 781
                        frmResults.tblResults.Item("AddRem", a).Value = Apply
                    Else
                        errorNum = 782
                        frmResults.tblResults.Item("AddRem", a).Value = Cancel
                        frmResults.tblResults.Item("Acronym", a).Style.ForeColor = Color.Gray
                        Dim y1 As Int16
                        For y1 = 0 To strToInt(rowFields(2)) - 1
                            'Update the screen and orange the label
                            Application.DoEvents()

                            errorNum = 783
                            frmResults.tblResults.Item("Definition", a + y1).Style.ForeColor = Color.Gray
                        Next
                    End If


                Else
                    errorNum = 784
                    frmResults.tblResults.Item("Acronym", a).ReadOnly = True
                End If
            Next

            errorNum = 785
            frmResults.tblResults.Columns("Source").ReadOnly = True



            errorNum = 786
            frmResults.tblResults.Columns("Acronym").Width = 84
            frmResults.tblResults.Columns("Definition").Width = 82 * 2.5
            frmResults.tblResults.Columns("Source").Width = 115

            frmResults.tblResults.Columns("Addtodb").Width = 90
            frmResults.tblResults.Columns("Addtoproj").Width = 90

            '-------------------
            'If there the vertical scrool bar is not visible then increase the width of Acronym column
            '-------------------
            Try
                ' The cast of Controls(1) may fail. In that case vScrollBarHeight keeps its
                ' default of 0 and the Acronym width stays 84.
                Dim lScrollBar As VScrollBar = frmResults.tblResults.Controls(1)
                If Not lScrollBar.Visible Then
                    errorNum = 787
                    vScrollBarHeight = 2
                    frmResults.tblResults.Columns("Acronym").Width = 103
                Else
                    vScrollBarHeight = 19
                End If
                lScrollBar = Nothing
            Catch ex As Exception
                'Do nothing - can't cast the control
            End Try

            errorNum = 788
            Dim defWidth As Int16
            defWidth = frmResults.tblResults.Width - vScrollBarHeight - frmResults.tblResults.Columns("AddRem").Width _
                - frmResults.tblResults.Columns("Sel").Width - _
                frmResults.tblResults.Columns("Find").Width - _
                frmResults.tblResults.Columns("SearchWeb").Width

            frmResults.Text = AppTitle & " - Search Results"
            ' This hides the item in every edition, after the branch above set it up.
            frmResults.PROToolStripMenuItem1.Enabled = False
            frmResults.PROToolStripMenuItem1.Visible = False

            'Get the acronyms and definitions numbers
            aut = False
            Dim finddoc As Short
            finddoc = Len(doc)
            ' Names over 25 characters become the first 14, ".....", and the last 6, which is 25
            ' characters in all.
            If finddoc > 25 Then
                Dim doc1 As String
                Dim lastpart As String
                doc1 = Left(doc, 14)
                lastpart = Microsoft.VisualBasic.Right(doc, 6)
                doc = doc1 & "....." & lastpart

            End If

            frmResults.lblDoc.Text = doc

            If AcrDefFound = 0 Then
                frmResults.lblAcr.Text = "0 acronyms found"
                frmResults.lblDef.Visible = False
            Else
                frmResults.lblAcr.Text = AcrDefFound.ToString & " acronyms found"
                ' Every row is one match, so the number of matches is all rows minus the header
                ' rows that carry no DefNum. For example, 10 rows with 4 headers, 3 of them with a
                ' DefNum, gives 10 - (4 - 3) = 9 matches for 3 acronyms.
                frmResults.lblDef.Text = (noRows + 1 - (AcrDefFound - AcrDefFoundNoDef)).ToString & " matches for " & AcrDefFoundNoDef.ToString & " acronyms were found"
                frmResults.lblDef.Visible = True
            End If

            errorNum = 789
            MRUupdate(savedFileName, MRU)
            errorNum = 790
            frmResults.Visible = True
            frmResults.Enabled = True
            frmSaving.Close()

        End If


    End Sub



    ''' <summary>
    ''' MRU.dat lives in the application base directory and holds entries separated by "@/MRU". The
    ''' newest path goes first, its older copies are dropped, and at most 4 entries are kept. MRU
    ''' needs at least 4 elements.
    ''' </summary>
    Sub MRUupdate(ByVal savedFileName As String, ByRef MRU() As String)

        Dim MRUfile As String
        Dim x As Int16 = 1
        Try
            If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory.ToString & "MRU.dat") Then
                errorNum = 791
                Using objStreamReader As System.IO.TextReader = New System.IO.StreamReader _
                    (AppDomain.CurrentDomain.BaseDirectory.ToString & "MRU.dat")
                    errorNum = 792
                    MRUfile = objStreamReader.ReadToEnd
                End Using

                Dim lines() As String
                errorNum = 793
                lines = Split(MRUfile, "@/MRU")
                errorNum = 794
                MRU(0) = savedFileName
                'roll down MRU choosing the proper order
                Dim y As Int16
                For y = 0 To lines.GetUpperBound(0)
                    'Update the screen and orange the label
                    Application.DoEvents()
                    errorNum = 795
                    ' Blank entries and earlier copies of the new path are skipped so that it is
                    ' listed only once.
                    If lines(y) <> "" And lines(y) <> MRU(0) Then
                        MRU(x) = lines(y)
                        x = x + 1
                        ' Slot 0 is the new path, so this stops after 3 older entries. Slots not
                        ' filled here keep whatever the array held before, and those values are
                        ' written at 1062.
                        If x = 4 Then
                            Exit For
                        End If
                    End If
                Next
                ' An empty or Nothing slot is written as an empty entry. Readers skip empty
                ' entries.
                MRUfile = ""
                'save the MRU array to MRU.dat
                For y = 0 To 3
                    'Update the screen and orange the label
                    Application.DoEvents()
                    errorNum = 796
                    MRUfile = MRUfile & MRU(y) & "@/MRU"
                Next

                'Write to a file 
                Try
                    ' Deleting first means a failed create leaves no MRU.dat.
                    System.IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory.ToString & "MRU.dat")
                    Dim objStreamWriter As System.IO.StreamWriter
                    objStreamWriter = System.IO.File.CreateText(AppDomain.CurrentDomain.BaseDirectory.ToString & "MRU.dat")
                    objStreamWriter.Write(MRUfile)
                    'Close the file
                    objStreamWriter.Close()
                Catch ex As Exception
                    Dim userMessage As String
                    userMessage = ex.Message.ToString & vbCrLf & "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." & vbCrLf & "Please contact your system administrator to request access."
                    MsgBox(userMessage, MsgBoxStyle.Exclamation, AppTitle)
                End Try


            Else
                'Write to a file 
                Try
                    Dim objStreamWriter As System.IO.StreamWriter
                    ' On first use only the new path is written, and the MRU array is left
                    ' unchanged.
                    MRUfile = savedFileName & "@/MRU"
                    objStreamWriter = System.IO.File.CreateText(AppDomain.CurrentDomain.BaseDirectory.ToString & "MRU.dat")
                    objStreamWriter.Write(MRUfile)
                    'Close the file
                    objStreamWriter.Close()
                Catch ex As Exception
                    Dim userMessage As String
                    userMessage = ex.Message.ToString & vbCrLf & "Please verify that you have a write permission to 'C:\Program Files\ElreFen\' folder." & vbCrLf & "Please contact your system administrator to request access."
                    MsgBox(userMessage, MsgBoxStyle.Exclamation, AppTitle)
                End Try
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
        End Try

    End Sub
    ''' <summary>
    ''' MRU is filled from index 0 with up to 4 non-empty entries. Slots beyond the stored entries
    ''' keep their previous values.
    ''' </summary>
    Sub MRUget(ByRef MRU() As String)

        Dim x As Int16 = 0
        Dim MRUfile As String
        Dim a As Int16
        errorNum = 797
        Try
            ' The application base directory, where MRUupdate writes the file.
            If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory.ToString & "MRU.dat") Then
                Using objStreamReader As System.IO.TextReader = New System.IO.StreamReader(AppDomain.CurrentDomain.BaseDirectory.ToString & "MRU.dat")
                    MRUfile = objStreamReader.ReadToEnd

                End Using
                Dim MRUarray() As String
                MRUarray = Split(MRUfile, "@/MRU")
                For a = 0 To MRUarray.GetUpperBound(0)
                    'Update the screen and orange the label
                    Application.DoEvents()
                    If MRUarray(a) <> "" Then
                        MRU(x) = MRUarray(a)
                        x = x + 1
                        If x = 4 Then
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, AppTitle)
        End Try
    End Sub

    ''' <summary>
    ''' A results table opened from a saved file has no document yet. This attaches to the running
    ''' Word and its active document, as the analysis does; when Word is not running or has no
    ''' document open, the exception goes to the caller.
    ''' </summary>
    Sub attachWord()
        If oDoc Is Nothing Then
            objWord = Marshal.GetActiveObject("Word.Application")
            oDoc = objWord.ActiveDocument
        End If
    End Sub

    ''' <summary>
    ''' Looks for the first instance of the acronym in the active Word document, as a whole word and
    ''' in its own case; when found, objRange holds it.
    ''' </summary>
    Function findFirstInstance(ByVal acronym As String) As Boolean
        objRange = oDoc.Range()
        Return objRange.Find.Execute(FindText:=acronym, MatchCase:=True, MatchWholeWord:=True)
    End Function

    ''' <summary>
    ''' errorNum, userMessage and errorSeverity arrive ByRef and shadow the module variables of the
    ''' same names inside this routine.
    ''' </summary>
    Sub treatError(ByRef errorNum As Int16, ByRef errorMsg As Exception, ByRef userMessage As String, ByRef errorSeverity As Int16, ByRef openErrorPage As Boolean, Optional ByVal dontExitApp As Boolean = False)

        '******************************************************************************************
        'Name: treatError
        'Type: Sub
        'Scope: locally
        '
        '"By Reference" Parameters:  errorNum - Integer, the number of the emplace the code where the error was encoured
        '                   errorMsg - String, The computer's error message 
        '                   userMessage - String, The message displayed to the user
        '                   errorSeverity - Int16, the Severity of the error. 
        '                       '0' is for no error, '1' is for Critical, '2' is for Major and '3' is for Minor
        '                   openErrorPage - Boolean, if True then Call online errorReport page
        '                   dontExitApp - Boolean, by default (False) the app is terminated. If dontExitApp is set to True the app is not terminated.
        'Date of Creation: 3/14/2010
        'Change history:
        '
        ' Who   When        What
        '
        '******************************************************************************************

        Try
            Dim errorMsgStr As String
            Dim errorNumStr As String
            Dim errorNumLen As Int16
            Dim errorSeverityStr As String

            errorSeverityStr = "0"
            ' These are cleared before the application may exit below.
            objWord = Nothing
            oDoc = Nothing
            doc = Nothing
            objRange = Nothing

            If IsNothing(dontExitApp) Then
                dontExitApp = False
            End If

            If errorMsg Is Nothing Then
                errorMsgStr = "-"
            Else
                errorMsgStr = errorMsg.Message.ToString
            End If
            '----------------------------
            ' converts error number to a string and add 0's before
            '----------------------------
            errorNumLen = Len(errorNum.ToString)
            ' This pads the error number to three digits: 7 → "007", 45 → "045", 401 → "401". A
            ' zero, which compares equal to Nothing, or a number of four or more digits stays
            ' "0000".
            errorNumStr = "0000"
            If errorNum <> Nothing Then
                Select Case (errorNumLen - 1)
                    Case 0
                        errorNumStr = "00" & errorNum.ToString
                    Case 1
                        errorNumStr = "0" & errorNum.ToString
                    Case 2
                        errorNumStr = errorNum.ToString
                End Select
            End If

            '----------------------------
            ' Convert the severityto string
            '----------------------------
            If errorSeverity <> Nothing Then
                ' Severity 1 → Critical, 2 → Major, 3 → Minor. Any other value stays "0".
                Select Case (errorSeverity - 1)
                    Case 0
                        errorSeverityStr = "Critical"
                    Case 1
                        errorSeverityStr = "Major"
                    Case 2
                        errorSeverityStr = "Minor"
                End Select
            End If

            '----------------
            ' Parameters to be sent to the server
            '----------------
            Dim p1stParam As String
            Dim p2ndParam As String
            Dim p3rdParam As String

            ' The values go into the query string unencoded, so an "&" or "=" inside a message
            ' splits into extra parameters.
            p1stParam = "EN=" & errorNumStr & "&ET=" & errorMsgStr & "&SV=" & errorSeverityStr & "&UM=" & userMessage
            p2ndParam = "&AB=" & AutoBackup.ToString & "&BL=" & BL.ToString & "&WL=" & WL.ToString & "&DS=" & DS.ToString
            p3rdParam = "&VER=" & version & "&TR=" & Trial.ToString & "&LT=" & Lite.ToString & "&FU=" & FirstUseInd4ErrorFunc.ToString

            ' The report page and the message box appear only when openErrorPage is True. The exit
            ' below happens either way.
            If openErrorPage = True Then

                System.Diagnostics.Process.Start("http://www.errors.example/errorReport.aspx?" & p1stParam & p2ndParam & p3rdParam)

                MsgBox("Error " & errorNumStr & vbCr & errorMsgStr & vbCr & userMessage & vbCr & "Severity: " & errorSeverityStr, MsgBoxStyle.Exclamation, AppTitle)

            End If

            ' By default the application exits. With dontExitApp set, frmResume is closed and
            ' frmResults is shown again.
            If dontExitApp = False Then
                System.Windows.Forms.Application.Exit()

            Else
                frmResume.Close()
                frmResults.Visible = True
            End If
        Catch
            ' A failure while reporting also ends the application.
            System.Windows.Forms.Application.Exit()
        End Try

    End Sub

    ''' <summary>
    ''' Each "new" string is tri-state. "True" or "False" sets the setting, while "Empty" or any
    ''' other text leaves it unchanged. Once applied, all of them are reset to "Empty", and the
    ''' newProjects marks are reset to "0", so the next session starts with no pending change.
    ''' </summary>
    Sub exitSettingsForm(ByRef clickedButton As String, ByRef newBL As String, ByRef BL As Boolean, ByRef newWL As String, ByRef WL As Boolean, ByRef newDS As String, ByRef DS As Boolean, ByRef newUseNumber As String, ByRef UseNumber As Boolean, _
                         ByRef newUseSecialChars As String, ByRef UseSecialChars As Boolean, ByRef newUsePlural As String, ByRef UsePlural As Boolean, ByRef newUseLower As String, ByRef UseLower As Boolean, ByRef newUseArticles As String, _
                         ByRef UseArticles As Boolean, ByRef newCap As String, ByRef Cap As Boolean, ByRef newAutoBackup As String, ByRef AutoBackup As Boolean, ByRef newSearchEngine As String, ByRef SearchEngine As String, ByRef newBLloc As String, _
                         ByRef BLloc As String, ByRef oldBLloc As String, ByRef moveBL As String, ByRef newWLloc As String, ByRef WLloc As String, ByRef oldWLloc As String, ByRef moveWL As String, _
                         ByRef Projects(,) As String, ByRef newProjects(,) As String, ByRef TwoMonitors As Boolean, ByRef newTwoMonitors As String)


        '******************************************************************************************
        'Name: exitSettingsForm
        'Type: Sub
        'Scope: globally
        '
        'Parameters:            clickedButton - String, String, "Cancel"/"Ok" determines which button was clicked before exiting frmSettings
        '                       newBL - String, establishes if Blacklist is used (default - "True")
        '                       BL - Boolean, used (True) or not (False) BL
        '                       newDS - String, Display Tips (default - "True")
        '                       DS -  Boolean, Display (True) or not (False) Tips
        '                       UseNumber - String, signals the program to use numbers in acronyms
        '                       UseSecialChars - String, signals the program to use special characters in acronyms
        '                       UsePlural - String, signals the program to treat the letter "s" at the end of the word as an separate word which is acceptable is acronyms
        '                       UseLower - String, signals the program to use lower case words in acronyms
        '                       UseArticles - String, signals the program to use/ignore articles 
        '                       AutoBackup -  Boolean, when True will enable the auto backup feature
        '                       SearchEngine - String, "abbreviations"/"Free Dictionary", Engine used to search definitions
        '                       newBLloc - String, let's us know if the BL has been changed in frmSettings
        '                       BLloc - String, location of BL
        '                       oldBLloc - String, old BL location
        '                       moveBL - String, if "True" then move the user's added words from lite to full version BL "Yes"/"No"
        '                       newWLloc - String, let's us know if the WL has been changed in frmSettings 
        '                       WLloc - String, location of WL
        '                       oldWLloc - String, old WL location
        '                       moveWL - String, if "True" then move the user's added words from trail to lite version WL "Yes"/"No"
        '
        'Description: Apply the changes made in frmSettings and update the Settings file
        'Called by: frmsettings
        '
        'Date of Creation: 12/31/2009
        'Change history:
        '
        ' Who   When        What
        '
        '******************************************************************************************
        errorNum = 208
        ' The error report will carry an empty user message.
        userMessage = ""
        errorSeverity = 2
        Try

            ' Cancel leaves the settings, the pending "new" values and Settings.txt untouched.
            Select Case clickedButton
                Case "Cancel"
                    '------------------------------------
                    'Do nothing
                    '------------------------------------
                Case Else
                    '------------------------------------
                    'Update Variables 
                    '------------------------------------

                    'Update the variables with the option of "Yes"
                    If newBL = "True" Then
                        BL = True
                    ElseIf newBL = "False" Then
                        BL = False
                    End If

                    If newWL = "True" Then
                        WL = True
                    ElseIf newWL = "False" Then
                        WL = False
                    End If
                    If newDS = "True" Then
                        DS = True
                    ElseIf newDS = "False" Then
                        DS = False
                    End If


                    If newUseNumber = "True" Then
                        UseNumber = True
                    ElseIf newUseNumber = "False" Then
                        UseNumber = False
                    End If

                    If newUseSecialChars = "True" Then
                        UseSecialChars = True
                    ElseIf newUseSecialChars = "False" Then
                        UseSecialChars = False
                    End If

                    If newUsePlural = "True" Then
                        UsePlural = True
                    ElseIf newUsePlural = "False" Then
                        UsePlural = False
                    End If

                    If newUseLower = "True" Then
                        UseLower = True
                    ElseIf newUseLower = "False" Then
                        UseLower = False
                    End If

                    If newUseArticles = "True" Then
                        UseArticles = True
                    ElseIf newUseArticles = "False" Then
                        UseArticles = False
                    End If

                    If newCap = "True" Then
                        Cap = True
                    ElseIf newCap = "False" Then
                        Cap = False
                    End If

                    If newAutoBackup = "True" Then
                        AutoBackup = True
                    ElseIf newAutoBackup = "False" Then
                        AutoBackup = False
                    End If

                    If newSearchEngine <> "Empty" Then
                        SearchEngine = newSearchEngine
                    End If

                    If newBLloc <> "Empty" Then
                        BLloc = newBLloc
                    End If
                    ' moveBL is a String tested as a Boolean, so it must hold text that converts,
                    ' such as "True" or "False". Other text raises an exception that reaches
                    ' treatError, and the application exits.
                    If moveBL Then
                        Try
                            ' BLloc has already been updated above, so the file moves to the new
                            ' folder. A failed move only warns, and the settings are still saved.
                            IO.File.Move(oldBLloc & "\Blacklist.txt", BLloc & "\Blacklist.txt")
                        Catch ex As Exception
                            MessageBox.Show("Can't move the Blacklist.txt" & vbCrLf & ex.Message.ToString, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try

                    End If

                    If newWLloc <> "Empty" Then
                        WLloc = newWLloc
                    End If
                    If moveWL Then
                        Try
                            IO.File.Move(oldWLloc & "\Whitelist.txt", WLloc & "\Whitelist.txt")
                        Catch ex As Exception
                            MessageBox.Show("Can't move the Whitelist.txt" & vbCrLf & ex.Message.ToString, "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try
                    End If

                    ' newBackupLoc, BackupLoc and TwoMonitors's companion values used here are
                    ' module variables, not parameters.
                    If newBackupLoc <> "Empty" Then
                        BackupLoc = newBackupLoc
                    End If

                    If newTwoMonitors <> "Empty" Then
                        TwoMonitors = newTwoMonitors
                    End If

                    Dim x As Int16
                    For x = 0 To NumOfProj - 1
                        'Update the screen and orange the label
                        Application.DoEvents()

                        ' newProjects(0, x) = "1" marks a project changed in the form. Only its
                        ' display flag, column 1, is copied.
                        If newProjects(0, x) = "1" Then
                            Projects(1, x) = newProjects(1, x)
                        End If

                    Next

                    '-------------------------------------
                    'Initialize the variables
                    '-------------------------------------
                    newBL = "Empty"
                    newWL = "Empty"
                    newDS = "Empty"
                    newUseNumber = "Empty"
                    newUseSecialChars = "Empty"
                    newUsePlural = "Empty"
                    newUseLower = "Empty"
                    newUseArticles = "Empty"
                    newCap = "Empty"
                    newAutoBackup = "Empty"
                    newSearchEngine = "Empty"
                    newBLloc = "Empty"
                    moveBL = False
                    newWLloc = "Empty"
                    moveWL = False
                    newBackupLoc = "Empty"
                    newTwoMonitors = "Empty"

                    For x = 0 To NumOfProj - 1
                        'Update the screen and orange the label
                        Application.DoEvents()

                        newProjects(0, x) = "0"
                    Next

                    ' This saves all settings. It also clears FirstUse through ByRef.
                    updateSettingsFile(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, version, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed)

            End Select
        Catch ex As Exception
            ' treatError is called without dontExitApp, so any failure here ends the application.
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage)
        End Try

    End Sub

End Module
