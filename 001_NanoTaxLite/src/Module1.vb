''' <summary>
''' Code pages the text outputs write with, and the bit test the status bytes are decoded with.
''' </summary>
Public Module Module1

    Public Enum CodePage
        Greek737 = 737
        Greek1253 = 1253
        Greek928 = 928
    End Enum

    ''' <summary>
    ''' True when bit iBit (0 is the lowest) of b is set.
    ''' </summary>
    Public Function TestBit(ByVal b As Byte, ByVal iBit As Integer) As Boolean
        Return (b And (1 << iBit)) <> 0
    End Function

End Module
