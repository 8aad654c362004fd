''' <summary>
''' The main window: starts the device link, lists the jobs with the panels of the selected one,
''' holds the document text whose marked part the recognition reads, and opens the other windows.
''' </summary>
Public Class Main
    ''' <summary>
    ''' Starts with a fresh EidosParastatikouExtended, so the settings dialog always has an object
    ''' to edit; the dialog's result replaces it only when the user answers OK.
    ''' </summary>
    Private taxilite As New taxilite_string_method_class With {.EidosSpecial = New Recognition_Text_Class.EidosParastatikouExtended}
    Private recognition As New Recognition_Text_Class
    ''' <summary>
    ''' Its PrinterOut supplies the page width and length the paper dialog opens with, which default
    ''' to 595 by 842 points.
    ''' </summary>
    Private channel As New Channel

    ''' <summary>
    ''' The text marked in the document box.
    ''' </summary>
    Public ReadOnly Property Mark_code_s() As String
        Get
            Return txtDocument.SelectedText
        End Get
    End Property

    Private Sub Main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LogManager.GetInstance().AppendToLogFile("NanoTaxLite started", LogFileDestination.AppLog)
        cmbJobs.Items.AddRange(JobList.GetInstance().Jobs.ToArray())
        ' Setting the index raises cmbJobs_SelectedIndexChanged, which writes the same index back
        ' to JobList before the device link starts.
        cmbJobs.SelectedIndex = JobList.GetInstance().SelectedIndex
        ' Started from Load, so the first status read runs before the window shows and the
        ' one-second timer then ticks on this window's thread.
        FiscalDevice.Start()
    End Sub

    Private Sub cmbJobs_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbJobs.SelectedIndexChanged
        ' Keeps JobList in step with the combo, so GetSelectedJob returns the job the user sees.
        JobList.GetInstance().SelectedIndex = cmbJobs.SelectedIndex
    End Sub

    Private Sub btnStatus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnStatus.Click
        Call New winStatus().Show()
    End Sub

    Private Sub btnLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLog.Click
        FiscalDevice.ShowLogFile()
    End Sub

    Private Sub btnHeaders_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHeaders.Click
        Call New winHeaders2().Show()
    End Sub

    Private Sub btnParastatika_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnParastatika.Click
        Call New frm_parastatika().ShowDialog(Me)
    End Sub

    Private Sub btnEidosSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEidosSettings.Click
        Using dlg As New frmEIDOS_PARASTATIKOU_SpecialSettings(taxilite.EidosSpecial)
            If dlg.ShowDialog(Me) = DialogResult.OK Then taxilite.EidosSpecial = dlg.GetExtendedSettings()
        End Using
    End Sub

    Private Sub btnPaper_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaper.Click
        With channel.DocumentPrinter.PrinterOut
            ' The dialog gets the PDF printer name, a fixed "A4" paper name, the current page
            ' width and length, and 0.
            Using dlg As New frmPrinterOutSpecialSettings(.Config_PDFPrinterName, "A4", .PageWidth, .PageLength, 0)
                dlg.ShowDialog(Me)
            End Using
        End With
    End Sub

    Private Sub btnOpenText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenText.Click
        Using dlg As New OpenFileDialog()
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                taxilite.File_Full_Path = dlg.FileName
                txtDocument.Text = New taxilite_string_method_Functions().Open_taxilite_string(dlg.FileName)
            End If
        End Using
    End Sub

    Private Sub btnSaveRecognition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveRecognition.Click
        Call New Recognition_Text_Class_Functions().Save(recognition)
    End Sub

    Private Sub btnOpenRecognition_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenRecognition.Click
        ' Open returns Nothing on cancel or a handled ApplicationException; If then keeps the
        ' current recognition settings.
        recognition = If(New Recognition_Text_Class_Functions().Open(), recognition)
    End Sub
End Class
