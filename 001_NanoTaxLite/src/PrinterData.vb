''' <summary>
''' Mutable holder for four Short printer settings, each defaulting to zero.
''' </summary>
Public Class PrinterData

    Public Duplex As Short
    Public source As Short
    Public Orientation As Short
    Public Size As Short

End Class
