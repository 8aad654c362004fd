' Draws captured EMF objects onto one PdfSharp page, saves the page to the path given at
' construction and, depending on a configuration flag, starts an external PDF reader to print it.
' Print builds the page, RenderPAIPS turns device coordinates into points and draws text or
' images, and SendPDFToPrinter finds the reader through two current-user registry values.
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing

Public Class PDFPrinter
    Implements IDocumentPrinter
    ''' <summary>
    ''' RenderPAIPS adds these values straight to every object's device X and Y as fixed offsets,
    ''' together with the configured margins, before scaling to points.
    ''' </summary>
    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const PHYSICALOFFSETY As Integer = 113

    Private PrinterOutSettings As PrinterOut
    Private Settings As Channel
    Private PDFFilePath As String

    Public EMF_RenderInfo As EMFCapture.EMFInfo
    Public doc As Document
    Private aPAIPS_Lines() As String
    Private printedPagesCnt As Byte

    Private textOver As List(Of EMFPrinter.TextOverImage)

    <DllImport("gdi32.dll", EntryPoint:="GetDeviceCaps")>
    Public Shared Function GetDeviceCaps(
        hDC As IntPtr, ' handle to DC
        nIndex As Integer ' index of capability
        ) As Integer
    End Function

    Public Sub New(filepath As String, settings As Channel)
        Me.Settings = settings
        Me.PrinterOutSettings = settings.DocumentPrinter.PrinterOut
        PDFFilePath = filepath
        ' This runs on every construction, so it has happened before RenderPAIPS creates any
        ' XFont.
        FontResolver.Install()
    End Sub



    ''' <summary>
    ''' Writes one page sized from PrinterOut, saves it to PDFFilePath and may then launch printing;
    ''' any exception from rendering, saving or launching is logged and gives False.
    ''' </summary>
    Public Function Print(ByRef sText As String, iCopies As Integer) As Boolean Implements IDocumentPrinter.Print
        Dim pdf As PdfSharp.Pdf.PdfDocument
        Dim pdfPage As PdfSharp.Pdf.PdfPage

        Try

            pdf = New PdfSharp.Pdf.PdfDocument()
            pdfPage = pdf.AddPage()

            pdfPage.Width = PrinterOutSettings.PageWidth
            pdfPage.Height = PrinterOutSettings.PageLength

            Dim gr As XGraphics = XGraphics.FromPdfPage(pdfPage)
            RenderPAIPS(gr)

            pdf.Save(PDFFilePath)

            ' The reader is launched only when Config_PDFDirectPrint is False; when it is True,
            ' the saved file alone counts as success.
            If Not PrinterOutSettings.Config_PDFDirectPrint Then
                Return SendPDFToPrinter(PDFFilePath, PrinterOutSettings.Config_PDFPrinterName)
            Else
                Return True
            End If
        Catch ex As Exception
            LogManager.GetInstance().AppendToLogFile(LogManager.PrepareExceptionString(ex), LogFileDestination.AppAndErrorLog)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' True means the reader process was started, not that the page was printed, because the
    ''' process is disposed right after Start without waiting. A missing reader path or any
    ''' SystemException gives False.
    ''' </summary>
    Public Shared Function SendPDFToPrinter(file As String, printerName As String) As Boolean

        Try
            If Not CheckAdobeReaderPath() Then
                Return False
            End If

            Dim p As Process = New Process()
            p.StartInfo.CreateNoWindow = True
            p.StartInfo.UseShellExecute = False
            p.StartInfo.FileName = GetAdobePath()
            p.StartInfo.Verb = "print"
            ' For file out.pdf and printer Printer1 this builds /t "out.pdf" "Printer1", quoting
            ' both so that spaces survive.
            p.StartInfo.Arguments = String.Concat("/t """, file, """ """, printerName, """")
            p.Start()
            p.Dispose()
            Return True
        Catch ex As SystemException
            Return False
        End Try
    End Function


    Private Shared Function CheckAdobeReaderPath() As Boolean
        With GlobalVariables.regHKCU
            Try

                ' Both bracketed groups test the same two values, so False comes back only when
                ' InstallPath and Installer are both empty; a registry read error is swallowed and
                ' yields True.
                If (.GetValue("Software\Adobe\Acrobat Reader\9.0\InstallPath", "") = "" _
                AndAlso .GetValue("Software\Adobe\Acrobat Reader\9.0\Installer", "") = "") _
                AndAlso (.GetValue("Software\Adobe\Acrobat Reader\9.0\Installer", "") = "" _
                         AndAlso .GetValue("Software\Adobe\Acrobat Reader\9.0\InstallPath", "") = "") Then



                    Return False
                End If

            Catch ex As Exception
            End Try
        End With
        Return True
    End Function

    Private Shared Function GetAdobePath() As String
        With GlobalVariables.regHKCU
            ' Prefers InstallPath and falls back to Installer, returning an empty string when both
            ' are empty.
            If .GetValue("Software\Adobe\Acrobat Reader\9.0\InstallPath", "") = "" Then
                Return .GetValue("Software\Adobe\Acrobat Reader\9.0\Installer", "")
            Else
                Return .GetValue("Software\Adobe\Acrobat Reader\9.0\InstallPath", "")
            End If
        End With
    End Function


    Private Sub RenderPAIPS(gr As XGraphics)
        Dim convX, convY As Double

        ' The scale is fixed at 595 by 841 whatever page size Print set; for example, HorizRes
        ' 2380 gives convX 0.25, so X 400 with left margin 0 lands at (400+112)*0.25+1/6 ≈ 128.2.
        convX = 595 / PrinterOutSettings.DevCaps_HorizRes
        convY = 841 / PrinterOutSettings.DevCaps_VertRes

        For Each obj As EMFPrinter.my_ObjectOutput In EMF_RenderInfo.vObjects
            'CASE FOR TEXT PAIPS
            If obj.stringcanva.Length > 0 Then
                Dim rec As XRect
                Dim font As XFont

                font = New XFont(obj.font.FamilyName, obj.font.Size * 2, XFontStyle.Regular)
                ' The captured font size is doubled, and the box is as wide as the measured string
                ' and one font height tall, anchored top-left.
                rec = New XRect((obj.point.pointf.X + PHYSICALOFFSETX + PrinterOutSettings.DevCaps_MarginLeft) * convX + 1 / 6, (obj.point.pointf.Y + PHYSICALOFFSETY + PrinterOutSettings.DevCaps_MarginTop) * convY, gr.MeasureString(obj.stringcanva, font).Width, font.Height)
                gr.DrawString(obj.stringcanva, font, XBrushes.Black, rec, XStringFormats.TopLeft)
            ElseIf Not obj.damageCanvas.Length > 0 Then
                'CASE FOR IMAGES SIGNATURE AND COPIES
                Dim img As XImage
                img = XImage.FromStream(obj.imageStream) 'MEMORY STREAM
                ' Width is always 100 device units scaled by convX, and height keeps the aspect
                ' ratio using convX too, so a 200x100-pixel image at convX 0.25 gets 25 by 12.5
                ' points.
                gr.DrawImage(img, (obj.point.pointf.X + PHYSICALOFFSETX + PrinterOutSettings.DevCaps_MarginLeft) * convX, (obj.point.pointf.Y + PHYSICALOFFSETY + PrinterOutSettings.DevCaps_MarginTop) * convY, 100 * convX, 100 * convX * img.PixelHeight / img.PixelWidth)
            End If
        Next
    End Sub
End Class
