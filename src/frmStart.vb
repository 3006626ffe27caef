Imports Microsoft.Office.Interop

Partial Public Class frmStart

    Dim Source As String
    Dim Words As String()                       ''Document Source String and Holder Array
    Dim WordsList As String()                   ''Word List Holder Array for Both Original and Caps Letters
    Dim strTemp As String                       ''Temp Initial String for Work Holider
    Dim strTemp1 As String                      ''Temp Initial String for Work Holider -1
    Dim strTemp2 As String                      ''Temp Initial String for Work Holider -2
    Dim strTemp3 As String                      ''Temp Initial String for Work Holider -3
    Dim TempArray As String()                   ''Temp Array Holider -1
    Dim TempArray1 As String()                  ''Temp Array Holider -2
    Dim TempString As String                    ''Temp String Holider
    Dim Leng As Integer                         ''Length of String holder Word
    Dim place As Int16                          ''Position of String in Word
    Dim RAtest As Int16                         ''Test for Roman Numerals
    Dim letter As Int16                         ''Current location in the string
    Dim letter1 As Int16                        ''Next/last letter in the string
    Dim letter11 As Int16                       ''Internal 1
    Dim letter12 As Int16                       ''Internal 2
    Dim letter2 As Int16                        ''Test for Upper Case
    Dim letter3 As Int16                        ''Test for Lower Case
    Dim Prog As Integer                         ''Test for Parenthesis
    Dim matchTemp As String                     ''Temp Variable
    Dim Hund As Int16
    Dim FileName As String                      ''Holder for the File Name for Saving
    Dim ArrayLength As Integer                  ''Count Lenght varible
    Dim Temp1 As Integer, Temp2 As Integer      ''Temp Integer value
    Dim Temp3 As Integer, Temp4 As Integer      ''Temp Integer value
    Dim Temp5 As Integer, Temp6 As Integer      ''Temp Integer 
    Dim Temp7 As Integer, Temp8 As Integer      ''Temp Integer
    Dim Temp9 As Integer                        ''Temp Test var
    Dim testVar As String                       ''Compare Letters
    Dim TempUpper As Int16                      ''Upper Case number
    ''' <summary>
    ''' Bounds are inclusive in Visual Basic, so this holds 14 rows (0 to 13) of three columns (0 to
    ''' 2), one column for each value named here.
    ''' </summary>
    Dim DisplayWeights(13, 2) As Int16         ''Acr count, Location in Doc, Location in Array
    Dim SelectedWeights As Int16                ''Selected Acronyms
    Dim sbrValueTemp As Int16                   ''Temp for Progress Bar 1
    Dim sbrTempValue As Int16                   ''Temp for Progress Bar 2
    ''' <summary>
    ''' These initializers run once per form instance, not once per analysis, so a second analysis
    ''' starts with whatever values the first one left unless they are reset.
    ''' </summary>
    Dim NewLetter As Boolean = False            ''New Letter Boolean
    ''' <summary>
    ''' Inclusive bounds again: 6 special characters, 6 first words, 22 last words, and 14 and 3
    ''' connecting words. Adding an entry past a bound needs a larger declaration.
    ''' </summary>
    Dim SpecialChars(5) As String               ''Specail Characters to Search
    Dim SpecialCharsUse As Boolean              ''Execute Special Characters Search
    Dim FirstWords(5) As String                 ''Words to search for temp 1
    Dim LastWords(21) As String                 ''Words to search for temp 2
    Dim ConnectingWords1(13) As String          ''Words to search for in the middle of acronyms
    Dim ConnectingWords2(2) As String           ''Words to search for in the middle of acronyms
    ''' <summary>
    ''' These counters are Int16, so they reach at most 32,767. With overflow checks on, stepping
    ''' past that throws OverflowException.
    ''' </summary>
    Dim i As Int16                              ''Array Count 1
    Dim ii As Int16                             ''Array Count 11
    Dim j As Int16                              ''Loop Array Count
    Dim NextLetterMatch As Boolean = False      ''Look for next connecting word letter
    Dim WordsListCount As Int16                 ''WordsList Array count
    Dim ConWordDetected As Int16 = 0            ''Connecting word position in the array
    Dim ConWordDetected1 As Int16 = 0           ''If connecting word is detected = 1 (0 = no)
    Dim ConWordPosition As Int16 = 0            ''Connecting word position in the Original Words Array
    Dim AcrLengTemp As Int32 = 0                ''Acronyms new length in the original Document
    Dim LastLetter As String                    ''Hold for the acronyms last letter
    Dim AcronymInserted As Boolean = False      ''Check to see if the acronym is inserted in the doc
    Dim contents As String = String.Empty
    Dim builtIn As Boolean                      ''If Built-In(Summery File ) = True if Custome = False
    Dim Output As String = String.Empty, OriginalKey As String = "ENCRYPTION_KEY_PLACEHOLDER"           ''Encript variables
    Dim Key As String                           ''Encript variables
    Dim InputLen As Int16                       ''Encript variables
    Dim KeyLen As Int16                         ''Encript variables
    Dim x, y, z As Int16                        ''Encript variables
    Dim CharInput As String                     ''Encript variables
    Dim CharKey As String                       ''Encript variables
    Dim CharOutput As String                    ''Encript variables
    Dim AcrArraySize As Int16                   ''Encript variables
    ''' <summary>
    ''' Because these items are created with New here, they exist before InitializeComponent runs in
    ''' the constructor. WithEvents lets Handles clauses attach to them.
    ''' </summary>
    Friend WithEvents MRU0 As New ToolStripMenuItem               ''Few recently open files
    Friend WithEvents MRU1 As New ToolStripMenuItem               ''Few recently open files
    Friend WithEvents MRU2 As New ToolStripMenuItem                ''Few recently open files
    Friend WithEvents MRU3 As New ToolStripMenuItem       ''Few recently open files
    Dim separator As New ToolStripSeparator ''menu comp

    ''' <summary>
    ''' InitializeComponent must run before any designer control is touched, because each one is
    ''' Nothing until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
