Imports System.Diagnostics
Imports System.Drawing
Imports System.Drawing.Imaging
Imports Microsoft.Win32

Public Class OutputTests
    Public Sub New()
        NewFilesFolder()
    End Sub

    Private Shared Function Run(ByVal tool As String, ByVal args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo(tool, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    Private Shared Function Printer(ByVal file As String, ByVal directPrint As Boolean) As PDFPrinter
        Dim channel As New Channel()
        With channel.DocumentPrinter.PrinterOut
            .PageWidth = 300
            .PageLength = 400
            .Config_PDFDirectPrint = directPrint
            .Config_PDFPrinterName = "Office printer"
        End With
        Dim pdf As New PDFPrinter(file, channel)
        pdf.EMF_RenderInfo = New EMFCapture.EMFInfo()
        Dim text As New EMFPrinter.my_ObjectOutput With {.stringcanva = "PAIPS ABC123"}
        text.point.pointf = New PointF(100, 200)
        Dim image As New EMFPrinter.my_ObjectOutput With {.imageStream = New MemoryStream()}
        image.point.pointf = New PointF(1000, 1000)
        Using bmp As New Bitmap(40, 20)
            Graphics.FromImage(bmp).Clear(Color.Black)
            bmp.Save(image.imageStream, ImageFormat.Png)
        End Using
        pdf.EMF_RenderInfo.vObjects.AddRange({text, image})
        Return pdf
    End Function

    <Fact>
    Public Sub SignatureLinesAndImagesAreSavedAsAPdfPage()
        Dim file As String = Path.Combine(FILES_FOLDER_NanoTaxLite, "signed.pdf")
        Assert.True(Printer(file, True).Print("", 1))

        Assert.Matches("Page size: +300 x 400 pts", Run("pdfinfo", file))
        ' The image keeps its proportions: 100 device units (12 points) wide, so 240 ppi both ways.
        Assert.Matches("image +40 +20 .* 240 +240 ", Run("pdfimages", "-list " & file))
        ' (100 + 112) * 595 / 4960 + 1/6 from the left, (200 + 113) * 841 / 7016 from the top.
        Dim word As String = Run("pdftotext", "-bbox " & file & " -").Split({vbLf}, StringSplitOptions.None).First(Function(l) l.Contains(">PAIPS<"))
        Assert.Matches("xMin=""25\.\d+"" yMin=""3[78]\.\d+""", word)
    End Sub

    <Fact>
    Public Sub WithoutDirectPrintThePdfGoesToTheRegisteredReader()
        Dim file As String = Path.Combine(FILES_FOLDER_NanoTaxLite, "to print.pdf")
        Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\NanoTaxLiteTests\" & Guid.NewGuid().ToString("N"))
        Dim saved As RegistryKey = regHKCU
        regHKCU = regKey
        Try
            Assert.False(Printer(file, False).Print("", 1))
            Assert.True(IO.File.Exists(file))

            Dim reader As String = Path.Combine(FILES_FOLDER_NanoTaxLite, "reader.sh")
            Dim called As String = Path.Combine(FILES_FOLDER_NanoTaxLite, "called.txt")
            IO.File.WriteAllText(reader, "#!/bin/sh" & vbLf & "printf '%s|' ""$@"" > '" & called & "'" & vbLf)
            Process.Start("chmod", "+x '" & reader & "'").WaitForExit()
            regKey.SetValue("Software\Adobe\Acrobat Reader\9.0\InstallPath", reader)

            Assert.True(Printer(file, False).Print("", 1))
            For i As Integer = 1 To 50
                If IO.File.Exists(called) AndAlso IO.File.ReadAllText(called) <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("/t|" & file & "|Office printer|", IO.File.ReadAllText(called))
        Finally
            regHKCU = saved
            regKey.Close()
            Registry.CurrentUser.DeleteSubKeyTree("Software\NanoTaxLiteTests")
        End Try
    End Sub

    <Fact>
    Public Sub QueueTakesEachFirstFileOnceInOrder()
        Dim queue As New DocumentQueue()
        Dim first As New Document()
        first.files2delete.AddRange({"a.emf", "a.spl"})
        Dim second As New Document()
        second.files2delete.Add("b.emf")
        Dim again As New Document()
        again.files2delete.Add("a.emf")

        Assert.Null(queue.GetFromQueue())
        Assert.False(queue.Wait().WaitOne(0))
        queue.AddToQueue(first)
        Assert.True(queue.Wait().WaitOne(0))
        queue.AddToQueue(second)
        queue.AddToQueue(again)

        Assert.Same(first, queue.GetFromQueue())
        Assert.Same(second, queue.GetFromQueue())
        Assert.False(queue.HasItems())

        queue.AddToQueue(again)
        queue.ClearQueue()
        Assert.Null(queue.GetFromQueue())
    End Sub

    <Fact>
    Public Sub EachZCounterIsStoredInItsSlot()
        Dim z As New Zdata()
        Dim setters() As Action(Of Short) = {
            Sub(v) z.TotalLogoChanges = v, Sub(v) z.DailyLogoChanges = v, Sub(v) z.TotalConnectionInterrupts = v,
            Sub(v) z.DailyConnectionInterrupts = v, Sub(v) z.TotalRamReset = v, Sub(v) z.DailyRamRest = v,
            Sub(v) z.TotalFMDisconnections = v, Sub(v) z.DailyFMDisconncetions = v, Sub(v) z.TotalPrinterDisconn = v,
            Sub(v) z.DailyPrinterDisconn = v, Sub(v) z.TotalService = v, Sub(v) z.DailyService = v}
        For slot As Integer = 1 To 12
            setters(slot - 1)(CShort(100 + slot))
        Next
        For slot As Integer = 1 To 12
            Assert.Equal(CShort(100 + slot), z.GetvalueInt16(NTLTABLETYPE.ZDATA, slot))
        Next
        Assert.Equal(CShort(112), z.DailyService)
    End Sub
End Class
