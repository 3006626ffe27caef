' Stand-in for the licence server that the program's licence check asks. It always refuses:
' runDreamKey returns False, and endDreamKey has no licence to deactivate.
Namespace Global

    Public Module DreamKey
        Public Function runDreamKey() As Boolean
            Return False
        End Function

        Public Sub endDreamKey()
        End Sub
    End Module

End Namespace
