' Stand-in for the one call of System.Runtime.InteropServices.Marshal that the program makes:
' GetActiveObject("Word.Application"), which attaches to the running Word. Mono does not implement
' it, and this class in the global namespace takes its place without a change to the caller. The
' running Word is the stand-in in Word.vb: with WORD_DOCUMENT unset, Word is not running and the
' call throws, as the real one does.
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Namespace Global

    Public Class Marshal
        Private Shared running As Word.Application
        Private Shared runningDocument As String

        Public Shared Function GetActiveObject(ByVal progID As String) As Object
            Dim path As String = Environment.GetEnvironmentVariable("WORD_DOCUMENT")
            If progID <> "Word.Application" Or String.IsNullOrEmpty(path) Then
                Throw New COMException("Operation unavailable", &H800401E3)
            End If
            If running Is Nothing Or runningDocument <> path Then
                running = New Word.Application(path)
                runningDocument = path
            End If
            Return running
        End Function
    End Class

End Namespace
