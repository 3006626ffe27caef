Imports ElreFen

Public Class SettingsFileTests

    ''' <summary>
    ''' Passes the module variables themselves, so the values getSettings reads into them are what
    ''' the asserts check.
    ''' </summary>
    Private Shared Sub ReadSettings()
        getSettings(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, BuiltInProjects, FirstUse, Cap)
    End Sub

    <Fact>
    Public Sub SettingsWrittenAreReadBack()
        Ui.Run(
            Sub()
                ' Row 0 of projects holds the project name, row 1 its flag and row 2 its location,
                ' with one column for each of NumOfProj projects.
                Dim projects(2, NumOfProj - 1) As String
                projects(0, 0) = "Space" : projects(1, 0) = "1" : projects(2, 0) = Ui.Folder
                updateSettingsFile(True, "backups", "1/2/2026", "10:00", False, True, False, True, False, False, "black", True, "white", False, projects, "Cloud", "acronymFinder", "4.50.0.0", True, True, True, False)
                ReadSettings()
                ' The expected values follow the order of the variables listed below them, with
                ' the first project's three fields in the middle.
                Assert.Equal({"True", "backups", "1/2/2026", "10:00", "False", "True", "False", "True", "False", "False", "black", "True", "white", "False", "Space", "1", Ui.Folder, "Cloud", "acronymFinder", "False", "True", "True", "False"},
                             {AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects(0, 0), Projects(1, 0), Projects(2, 0), Skin, SearchEngine, FirstUse, Cap, TwoMonitors, TwoMinitorsTipdisplayed}.Select(Function(v) CStr(v)))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyFirstLineRebuildsTheSettings()
        Ui.Run(
            Sub()
                ' The first line, normally the version header, is empty here.
                Ui.Write("Settings.txt", vbCrLf & "False" & vbCrLf)
                ReadSettings()
                ' Reading a file with an empty first line writes a new file that starts with the
                ' "version," header. The lists come back with BL True and WL False.
                Assert.StartsWith("version,", Ui.Read("Settings.txt"))
                Assert.Equal({True, False}, {BL, WL})
            End Sub)
    End Sub

    <Fact>
    Public Sub AnOldSevenFieldLayoutTakesTheDefaults()
        Ui.Run(
            Sub()
                ' An older layout has version 3.0.0, only seven fields on the option line and no
                ' project lines. Every option missing from it takes the default checked below, and
                ' the first project becomes Astronomy.
                Ui.Write("Settings.txt", "version,3.0.0" & vbCrLf & "False><NotDefined><><><False><False><False" & vbCrLf & "True><black" & vbCrLf & "True><white" & vbCrLf & "True" & vbCrLf)
                ReadSettings()
                Assert.Equal({"False", "False", "True", "None", "True", "abbreviations", "True", "False", "False"},
                             {UseNumber, UseArticles, UsePlural, Skin, UseLower, SearchEngine, FirstUse, Cap, TwoMonitors}.Select(Function(v) CStr(v)))
                Assert.Equal("Astronomy", Projects(0, 0))
            End Sub)
    End Sub
End Class
