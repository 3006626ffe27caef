''' <summary>
''' Classifies the running Windows platform into one of three strings, "old", "normal" or "new",
''' using Environment.OSVersion. Before reading the version, it loads the shared error globals
''' (code, message, severity) so that any exception is passed to treatError with them. A platform or
''' major version that no case matches leaves the result unset, and it then falls back to "old".
''' </summary>
Module moduleGetOS
    Dim osInfo As OperatingSystem
    Public Function getVersion() As String
        ' These are set before the Try so that treatError receives them if reading the platform
        ' throws.
        errorNum = 400
        userMessage = "Can't identify Operating System"
        errorSeverity = 3

        osInfo = Environment.OSVersion
        Dim strOs As String = Nothing

        Try
            With osInfo
                Select Case .Platform
                    Case PlatformID.Win32Windows
                        'Windows 95/98/Me
                        strOs = "old"
                    Case PlatformID.Win32NT
                        ' Only the major number decides; for example, 6.1 gives "new", while a
                        ' major of 10 matches no case and ends as "old".
                        Select Case .Version.Major
                            Case 3
                                'Windows NT 3.51
                                strOs = "old"
                            Case 4
                                'Windows NT 4.0
                                strOs = "old"
                            Case 5
                                'Windows 2000 & XP
                                strOs = "normal"
                            Case 6
                                'Windows Vista & Win7
                                strOs = "new"
                            Case 7
                                strOs = "new"
                        End Select
                    Case PlatformID.Win32S
                        'Do Nothing
                    Case PlatformID.WinCE
                        'Do Nothing
                End Select
            End With
        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try

        ' VB treats Nothing and an empty string as equal here, so either case takes the fallback.
        If strOs = Nothing Then
            strOs = "old"
        End If

        Return strOs

    End Function
End Module
