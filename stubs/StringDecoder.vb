' Stand-in for the program's string decoder. The encoded strings are not part of these sources
' and are not decoded here: every id comes back as its own decimal text (invariant culture), so
' each hidden string stays distinct and numeric.
Public Module StringDecoder

    Public Function DecodeString(ByVal id As Integer) As String
        Return id.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
