''' <summary>
''' Converts text to an Integer, returning 0 for empty, zero or unconvertible input and reporting
''' conversion failures through treatError.
''' </summary>
Module myFunctions2
    Public Function strToInt(ByVal str As String) As Integer
        ' Resets the shared userMessage and errorSeverity before converting, since treatError is
        ' passed both when conversion fails.
        userMessage = ""
        errorSeverity = 2
        Try
            ' Nothing, "" and "0" return 0 without converting.
            If (str <> Nothing) And (str <> "") And (str <> "0") Then
                Return CType(str, Integer)
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Non-numeric or out-of-range text also returns 0.
            errorNum = 640
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
            Return 0
        End Try

    End Function
End Module
