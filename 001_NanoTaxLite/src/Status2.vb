''' <summary>
''' Decodes device status bytes into Boolean flags: Status1 and Status2 each take one byte in the
''' constructor and set one public field per bit position via TestBit, and Status1 also keeps the
''' raw byte.
''' </summary>
Public Class Status1
    'POR: prvi prvi bit 7
    Public DeviceIsBusy, FatalError, PrinterPaperEnd, CMOS_Reset As Boolean
    ''' <summary>
    ''' Kept unchanged so BinaryByte can hand back exactly the byte that was decoded.
    ''' </summary>
    Private byt As Byte
    Public PrinterONLINE, UserOperationInProggress, FiscalUnitONLINE, BatteryGood As Boolean

    Public Sub New(ByVal b As Byte)
        byt = b


        DeviceIsBusy = TestBit(b, 7)
        FatalError = TestBit(b, 6)
        PrinterPaperEnd = TestBit(b, 5)
        CMOS_Reset = TestBit(b, 4)
        PrinterONLINE = TestBit(b, 3)
        UserOperationInProggress = TestBit(b, 2)
        FiscalUnitONLINE = TestBit(b, 1)
        BatteryGood = TestBit(b, 0)


    End Sub

    Public ReadOnly Property BinaryByte() As Byte
        Get
            Return byt
        End Get
    End Property


End Class

Public Class Status2
    Public OpenDay, SignatureInProgress, RecoverInProgress, FiscalWarning As Boolean
    Public MaxSignatureInADayLimitReached, ZLimitReached As Boolean
    Public Sub New(ByVal b As Byte)
        ' Positions 7 through 2 map in order to the six fields; positions 1 and 0 are never read,
        ' and unlike Status1 the raw byte is not kept.
        OpenDay = TestBit(b, 7)
        SignatureInProgress = TestBit(b, 6)
        RecoverInProgress = TestBit(b, 5)
        FiscalWarning = TestBit(b, 4)
        MaxSignatureInADayLimitReached = TestBit(b, 3)
        ZLimitReached = TestBit(b, 2)
        '0 i 1 bit su nedefinisani

    End Sub
End Class
