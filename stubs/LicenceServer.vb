' Stand-in for the licence server that checks activation keys. The server cannot be reached
' from here, so this stand-in refuses every key: no key activates this copy.
Public Module LicenceServer

    Public Function Activate(ByVal key As String) As Boolean
        Return False
    End Function

End Module
