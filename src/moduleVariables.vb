''' <summary>
''' Holds application-wide state as public module fields shared by the program's forms and modules:
''' settings, Word automation objects, word-list and project tables, resource images and the
''' error-reporting globals. Array bounds are computed from DefMax and NumOfProj when the module is
''' initialized, so they are fixed from then on, and changing either value resizes every array built
''' from it. The fields named with a "new" prefix start as the literal string "Empty" rather than
''' Nothing.
''' </summary>
Module moduleVariables
    ''' <summary>
    ''' DefMax sizes several arrays. With 50, AcrArray's first dimension runs 0 to 110 (2*50+10),
    ''' and the WL arrays run 0 to 50, giving 51 entries.
    ''' </summary>
    Public DefMax As Int16 = 50
    Public Acr As Int16
    Public Match As Int16
    Public AcrMatch As Int16
    Public WordsNum As Int32
    Public doc As String
    Public aut As Boolean
    Public AcrNum As Int16
    Public col As System.Drawing.Color
    Public EvOdd As Int16
    Public version As String
    Public AutoBackup As Boolean
    Public BackupLoc As String
    Public Tbl_num As String
    Public objWord As Word.Application
    Public objRange As Word.Range
    Public oDoc As Word.Document
    Public AcrTable As String
    Public AcrFinal As Int32
    Public column As String
    Public row As Int32

    ''' <summary>
    ''' The second dimension, 0 to 2600, gives 2601 columns, and that bound does not depend on
    ''' DefMax.
    ''' </summary>
    Public AcrArray(0 To (2 * DefMax + 10), 0 To 2600) As String
    Public AcrArraySummary(0 To (2 * DefMax + 10), 0 To 0) As String
    Public CodeLookup(0 To 1, 0 To 0) As Integer
    Public italic As Boolean
    Public Apply As System.Drawing.Image = My.Resources.apply
    Public Cancel As System.Drawing.Image = My.Resources.cancel
    Public Blank As System.Drawing.Image = My.Resources.blank
    Public Search As System.Drawing.Image = My.Resources.searchdoc
    Public Search1 As System.Drawing.Image = My.Resources.searchtheweb
    Public Done As System.Drawing.Image = My.Resources.applysmall
    Public NotDone As System.Drawing.Image = My.Resources.stopsmall
    Public curs As Int16
    Public Busy As String
    Public AppTitle As String
    ' Comes before every array sized by it, since the fields are set up in this order.
    Public NumOfProj As Int16 = 39
    Public WLfromFile(0 To DefMax, 0 To 0) As String
    Public WLfromtable(0 To DefMax, 0 To 0) As String
    ''' <summary>
    ''' Indexed by project first. With NumOfProj at 39, project indexes run 0 to 38, and each
    ''' project holds entries 0 to DefMax.
    ''' </summary>
    Public PRJfromFile(0 To NumOfProj - 1, 0 To DefMax, 0 To 0) As String
    Public PRJfromtable(0 To NumOfProj - 1, 0 To DefMax, 0 To 0) As String
    ''' <summary>
    ''' Declared without bounds, so these stay Nothing until an array is assigned or ReDim is
    ''' applied.
    ''' </summary>
    Public BLfromFile() As String
    Public BLfromtable() As String
    Public Projects(0 To 2, 0 To NumOfProj - 1) As String
    Public PRJfromFile_UpperBound(0 To NumOfProj - 1) As Integer
    Public BL As Boolean
    Public WL As Boolean
    Public DS As Boolean
    Public BLloc As String
    Public WLloc As String
    Public MajorVer As Boolean = False
    Public MinorVer As Boolean = False
    Public StrDefTemp As String
    Public Ver As Boolean
    Public Bdate As String
    Public Btime As String
    Public SearchLimit As Integer
    Public UseNumber As Boolean
    Public UseSecialChars As Boolean
    Public UseArticles As Boolean
    Public UsePlural As Boolean
    Public UseLower As Boolean
    Public Skin As String
    Public SearchEngine As String
    Public Cap As Boolean
    Public saveDocName As String
    ''' <summary>
    ''' The first dimension runs 0 to NumOfProj+2, which is 0 to 41 (42 rows) with 39 projects, each
    ''' row having two columns.
    ''' </summary>
    Public exceptions(0 To NumOfProj + 2, 0 To 1) As String
    Public AppClosing As Boolean = False
    Public AutoBackupInitiated As Boolean = False
    Public SettingsOpen As Boolean = False
    Public Lite As Boolean = False
    Public Trial As Boolean = False
    Public ActivatePRO As Boolean = False
    Public NoSkin As Boolean = False
    Public BuiltInProjects(0 To 9, 0 To 2) As String
    Public FirstUse As Boolean = False
    Public FirstUseInd4ErrorFunc As Boolean = False
    Public savedDocOpened As Boolean = False
    Public MRU(0 To 3) As String
    Public frmSettingsUpdate As Boolean = False
    Public defaultSkin As String = "None"
    Public showTip As Boolean = False
    Public changesMade As Boolean = False
    Public MSWordVersion As String = Nothing
    ''' <summary>
    ''' getVersion passes this flag to treatError when it reports an exception.
    ''' </summary>
    Public openErrorPage As Boolean = True
    ''' <summary>
    ''' A caller overwrites errorNum, userMessage and errorSeverity before a guarded block; for
    ''' example, getVersion sets 400 and 3.
    ''' </summary>
    Public errorNum As Int16
    Public errorMsg As Exception
    Public userMessage As String
    Public errorSeverity As Int16
    Public TwoMonitors As Boolean = False
    Public TwoMinitorsTipdisplayed As Boolean = False
    Public clickedButton As String
    Public oldBLloc As String
    Public oldWLloc As String
    Public newBL As String = "Empty"
    Public newWL As String = "Empty"
    Public newDS As String = "Empty"
    Public newUseNumber As String = "Empty"
    Public newUseSecialChars As String = "Empty"
    Public newUsePlural As String = "Empty"
    Public newUseLower As String = "Empty"
    Public newUseArticles As String = "Empty"
    Public newCap As String = "Empty"
    Public newAutoBackup As String = "Empty"
    Public newSearchEngine As String = "Empty"
    Public newBLloc As String = "Empty"
    Public moveBL As Boolean = False
    Public newWLloc As String = "Empty"
    Public moveWL As Boolean = False
    Public newBackupLoc As String = "Empty"
    Public newTwoMonitors As String = "Empty"
    ''' <summary>
    ''' Two rows by NumOfProj columns, which is the same column count as Projects but one row fewer.
    ''' </summary>
    Public newProjects(0 To 1, 0 To NumOfProj - 1) As String
End Module
