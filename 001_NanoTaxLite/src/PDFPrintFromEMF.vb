Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Runtime.InteropServices
Imports System.Drawing

Public Class PDFPrintFromEMF
    Implements IDocumentPrinter
    ''' <summary>
    ''' GDI GetDeviceCaps index for the horizontal physical offset, the distance in device units
    ''' from the page's left edge to the printable area.
    ''' </summary>
    Private Const PHYSICALOFFSETX As Integer = 112
    ''' <summary>
    ''' Matching GetDeviceCaps index for the vertical physical offset from the page's top edge.
    ''' </summary>
    Private Const PHYSICALOFFSETY As Integer = 113

    Private textOver As List(Of EMFPrinter.TextOverImage)

    Public doc As Document
    Public splFile As EMFCapture.SPLFILE


    Private PrinterOutSettings As PrinterOut
    Private Settings As Channel
    Private aPAIPS_Lines() As String
    Private EMFFile As String
    ''' <summary>
    ''' As a Byte this holds 0 to 255, and with Visual Basic's default overflow checking, adding
    ''' past 255 throws an OverflowException.
    ''' </summary>
    Private printedPagesCnt As Byte

    ''' <summary>
    ''' Win32 gdi32 entry point that returns the capability of device context hDC selected by
    ''' nIndex, such as the two offset constants above.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="GetDeviceCaps")>
    Public Shared Function GetDeviceCaps(
        hDC As IntPtr, ' handle to DC
        nIndex As Integer ' index of capability
        ) As Integer
    End Function

    ''' <summary>
    ''' This needs settings and its DocumentPrinter to be non-Nothing, because it reads PrinterOut
    ''' from them.
    ''' </summary>
    Public Sub New(filepath As String, settings As Channel)
        Me.Settings = settings
        Me.PrinterOutSettings = settings.DocumentPrinter.PrinterOut
        EMFFile = filepath
    End Sub


    Private Sub PrintDocument(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

    End Sub


    Private Function WriteSignatureAndCopies() As Byte()
        Return Nothing
    End Function

    Private Sub render(gr As Graphics)

    End Sub

    Public Function Print(ByRef sText As String, iCopies As Integer) As Boolean Implements IDocumentPrinter.Print

        Return True
    End Function


End Class
