' Stand-in for Microsoft Word, the host program whose active document the program reads and
' changes. It holds one document: the UTF-8 text file named by the environment variable
' WORD_DOCUMENT, each line end a paragraph mark (Chr(13)). Each change to the text is written back
' to the file at once; what plain text cannot hold (a highlight, the selection) is reported as one
' line on standard error. Only the members the program calls are here, in the shape of Word's own
' object model.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Microsoft.Office.Interop.Word

    Public Enum WdColorIndex
        wdNoHighlight = 0
        wdBlack = 1
        wdBlue = 2
        wdTurquoise = 3
        wdBrightGreen = 4
        wdPink = 5
        wdRed = 6
        wdYellow = 7
        wdTeal = 10
        wdGreen = 11
        wdDarkYellow = 14
        wdGray50 = 15
        wdGray25 = 16
    End Enum

    Public Class Application
        Private ReadOnly openDocument As Document

        ''' <summary>
        ''' A path that names no file means Word runs with no document open.
        ''' </summary>
        Friend Sub New(ByVal path As String)
            If File.Exists(path) Then
                openDocument = New Document(path)
            End If
        End Sub

        Public ReadOnly Property Version() As String
            Get
                Return "16.0"
            End Get
        End Property

        Public ReadOnly Property ActiveDocument() As Document
            Get
                If openDocument Is Nothing Then
                    Throw New COMException("This command is not available because no document is open.", &H800A1098)
                End If
                Return openDocument
            End Get
        End Property

        Public ReadOnly Property Selection() As Selection
            Get
                Return ActiveDocument.Selection
            End Get
        End Property
    End Class

    Public Class Document
        Private ReadOnly path As String
        Private ReadOnly lineEnd As String
        Friend Text As String
        Friend ReadOnly Selection As Selection

        Friend Sub New(ByVal path As String)
            Me.path = path
            Dim content As String = File.ReadAllText(path)
            lineEnd = If(content.Contains(vbCrLf), vbCrLf, vbLf)
            Text = content.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
            Selection = New Selection(Me)
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return IO.Path.GetFileName(path)
            End Get
        End Property

        Public Function Range() As Range
            Return New Range(Me, 0, Text.Length)
        End Function

        ''' <summary>
        ''' A selection that lies after the new text moves with the text it holds.
        ''' </summary>
        Friend Sub Insert(ByVal position As Integer, ByVal newText As String)
            Text = Text.Insert(position, newText)
            If Selection.Start > position Then
                Selection.Start += newText.Length
                Selection.End += newText.Length
            End If
            File.WriteAllText(path, Text.Replace(vbCr, lineEnd))
        End Sub

        Friend Shared Sub Report(ByVal line As String)
            Console.Error.WriteLine("Word: " & line)
        End Sub
    End Class

    Public Class Range
        Protected ReadOnly Document As Document
        Friend Start As Integer
        Friend [End] As Integer

        Friend Sub New(ByVal document As Document, ByVal start As Integer, ByVal [end] As Integer)
            Me.Document = document
            Me.Start = start
            Me.End = [end]
        End Sub

        Public ReadOnly Property Text() As String
            Get
                Return Document.Text.Substring(Start, [End] - Start)
            End Get
        End Property

        ''' <summary>
        ''' The range grows to hold the new text, as Word's does.
        ''' </summary>
        Public Sub InsertAfter(ByVal Text As String)
            Document.Insert([End], Text)
            [End] += Text.Length
        End Sub

        Public ReadOnly Property Find() As Find
            Get
                Return New Find(Me)
            End Get
        End Property

        Public WriteOnly Property HighlightColorIndex() As WdColorIndex
            Set(ByVal value As WdColorIndex)
                Document.Report("highlight " & value.ToString() & " at " & Start & "-" & [End] & ": " & Text)
            End Set
        End Property

        Public Sub [Select]()
            Document.Selection.Start = Start
            Document.Selection.End = [End]
            Document.Report("selection at " & Start & "-" & [End] & ": " & Text)
        End Sub
    End Class

    ''' <summary>
    ''' The insertion point or the selected text; it starts at the document's start.
    ''' </summary>
    Public Class Selection
        Inherits Range

        Friend Sub New(ByVal document As Document)
            MyBase.New(document, 0, 0)
        End Sub
    End Class

    Public Class Find
        Private ReadOnly target As Range

        Friend Sub New(ByVal target As Range)
            Me.target = target
        End Sub

        ''' <summary>
        ''' Looks forward through the range; when the text is found, the range becomes that text.
        ''' </summary>
        Public Function Execute(Optional ByVal FindText As Object = Nothing, Optional ByVal MatchCase As Object = False, Optional ByVal MatchWholeWord As Object = False) As Boolean
            Dim searched As String = target.Text
            Dim wanted As String = CStr(FindText)
            Dim comparison As StringComparison = If(CBool(MatchCase), StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            Dim at As Integer = If(wanted = "", -1, searched.IndexOf(wanted, comparison))
            Do While at >= 0
                Dim after As Integer = at + wanted.Length
                If Not CBool(MatchWholeWord) OrElse ((at = 0 OrElse Not Char.IsLetterOrDigit(searched(at - 1))) And (after = searched.Length OrElse Not Char.IsLetterOrDigit(searched(after)))) Then
                    target.Start += at
                    target.End = target.Start + wanted.Length
                    Return True
                End If
                at = searched.IndexOf(wanted, at + 1, comparison)
            Loop
            Return False
        End Function
    End Class

End Namespace
