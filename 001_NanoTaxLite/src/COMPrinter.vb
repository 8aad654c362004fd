' Keeps a code page and serial-port line settings, all captured once by the constructor, behind
' the IDocumentPrinter interface. Its Print returns True for any text and copy count and opens no
' port.
Imports System.IO.Ports

Public Class COMPrinter
    Implements IDocumentPrinter

    Private _iComm As Integer
    Private iBoundRate As Integer
    Private HandShake As System.IO.Ports.Handshake
    Private iDataBit As Integer
    Private StopBit As System.IO.Ports.StopBits
    Private Parity As System.IO.Ports.Parity
    Private _Codepage As Module1.CodePage

    ''' <summary>
    ''' Each argument is stored as given, with no range checks, and iComPort is kept in _iComm.
    ''' </summary>
    Public Sub New(codepage As Module1.CodePage, iComPort As Integer, iBoundRate As Integer, HandShake As System.IO.Ports.Handshake, iDataBit As Integer, StopBit As System.IO.Ports.StopBits, Parity As System.IO.Ports.Parity)
        _Codepage = codepage
        _iComm = iComPort
        Me.iBoundRate = iBoundRate
        Me.HandShake = HandShake
        Me.iDataBit = iDataBit
        Me.StopBit = StopBit
        Me.Parity = Parity
    End Sub

    Public Function Print(ByRef sText As String, iCopies As Integer) As Boolean Implements IDocumentPrinter.Print
        Return True
    End Function
End Class
