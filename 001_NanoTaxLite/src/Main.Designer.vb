<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnStatus = New System.Windows.Forms.Button()
        Me.btnLog = New System.Windows.Forms.Button()
        Me.btnHeaders = New System.Windows.Forms.Button()
        Me.btnParastatika = New System.Windows.Forms.Button()
        Me.btnEidosSettings = New System.Windows.Forms.Button()
        Me.btnPaper = New System.Windows.Forms.Button()
        Me.btnOpenText = New System.Windows.Forms.Button()
        Me.btnSaveRecognition = New System.Windows.Forms.Button()
        Me.btnOpenRecognition = New System.Windows.Forms.Button()
        Me.cmbJobs = New System.Windows.Forms.ComboBox()
        Me.tabJobs = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ctrlInputFakelosParak1 = New NanoTaxLite.ctrlInputFakelosParak()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ctrlInputEktAnixn1 = New NanoTaxLite.ctrlInputEktAnixn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ctrlInputLPT1 = New NanoTaxLite.ctrlInputLPT()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ctrlOutFile1 = New NanoTaxLite.ctrlOutFile()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.ctrlOutLines1 = New NanoTaxLite.ctrlOutLines()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.ctrlOutPrinter1 = New NanoTaxLite.ctrlOutPrinter()
        Me.txtDocument = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.tabJobs.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.btnStatus)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnLog)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnHeaders)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnParastatika)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnEidosSettings)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnPaper)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnOpenText)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSaveRecognition)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnOpenRecognition)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnStatus
        '
        Me.btnStatus.AutoSize = True
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.TabIndex = 0
        Me.btnStatus.Text = "Κατάσταση"
        Me.btnStatus.UseVisualStyleBackColor = True
        '
        'btnLog
        '
        Me.btnLog.AutoSize = True
        Me.btnLog.Name = "btnLog"
        Me.btnLog.TabIndex = 1
        Me.btnLog.Text = "LOG"
        Me.btnLog.UseVisualStyleBackColor = True
        '
        'btnHeaders
        '
        Me.btnHeaders.AutoSize = True
        Me.btnHeaders.Name = "btnHeaders"
        Me.btnHeaders.TabIndex = 2
        Me.btnHeaders.Text = "Κεφαλίδες"
        Me.btnHeaders.UseVisualStyleBackColor = True
        '
        'btnParastatika
        '
        Me.btnParastatika.AutoSize = True
        Me.btnParastatika.Name = "btnParastatika"
        Me.btnParastatika.TabIndex = 3
        Me.btnParastatika.Text = "Παραστατικά"
        Me.btnParastatika.UseVisualStyleBackColor = True
        '
        'btnEidosSettings
        '
        Me.btnEidosSettings.AutoSize = True
        Me.btnEidosSettings.Name = "btnEidosSettings"
        Me.btnEidosSettings.TabIndex = 4
        Me.btnEidosSettings.Text = "Ρυθμίσεις είδους"
        Me.btnEidosSettings.UseVisualStyleBackColor = True
        '
        'btnPaper
        '
        Me.btnPaper.AutoSize = True
        Me.btnPaper.Name = "btnPaper"
        Me.btnPaper.TabIndex = 5
        Me.btnPaper.Text = "Χαρτί"
        Me.btnPaper.UseVisualStyleBackColor = True
        '
        'btnOpenText
        '
        Me.btnOpenText.AutoSize = True
        Me.btnOpenText.Name = "btnOpenText"
        Me.btnOpenText.TabIndex = 6
        Me.btnOpenText.Text = "Άνοιγμα κειμένου"
        Me.btnOpenText.UseVisualStyleBackColor = True
        '
        'btnSaveRecognition
        '
        Me.btnSaveRecognition.AutoSize = True
        Me.btnSaveRecognition.Name = "btnSaveRecognition"
        Me.btnSaveRecognition.TabIndex = 7
        Me.btnSaveRecognition.Text = "Αποθήκευση αναγνώρισης"
        Me.btnSaveRecognition.UseVisualStyleBackColor = True
        '
        'btnOpenRecognition
        '
        Me.btnOpenRecognition.AutoSize = True
        Me.btnOpenRecognition.Name = "btnOpenRecognition"
        Me.btnOpenRecognition.TabIndex = 8
        Me.btnOpenRecognition.Text = "Άνοιγμα αναγνώρισης"
        Me.btnOpenRecognition.UseVisualStyleBackColor = True
        '
        'cmbJobs
        '
        Me.cmbJobs.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbJobs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJobs.Name = "cmbJobs"
        Me.cmbJobs.TabIndex = 1
        '
        'tabJobs
        '
        Me.tabJobs.Controls.Add(Me.TabPage1)
        Me.tabJobs.Controls.Add(Me.TabPage2)
        Me.tabJobs.Controls.Add(Me.TabPage3)
        Me.tabJobs.Controls.Add(Me.TabPage4)
        Me.tabJobs.Controls.Add(Me.TabPage5)
        Me.tabJobs.Controls.Add(Me.TabPage6)
        Me.tabJobs.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabJobs.Name = "tabJobs"
        Me.tabJobs.Size = New System.Drawing.Size(440, 360)
        Me.tabJobs.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ctrlInputFakelosParak1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Φάκελος"
        '
        'ctrlInputFakelosParak1
        '
        Me.ctrlInputFakelosParak1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlInputFakelosParak1.Name = "ctrlInputFakelosParak1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ctrlInputEktAnixn1)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Εκτυπωτής PDF"
        '
        'ctrlInputEktAnixn1
        '
        Me.ctrlInputEktAnixn1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlInputEktAnixn1.Name = "ctrlInputEktAnixn1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ctrlInputLPT1)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "LPT"
        '
        'ctrlInputLPT1
        '
        Me.ctrlInputLPT1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlInputLPT1.Name = "ctrlInputLPT1"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ctrlOutFile1)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Αρχείο"
        '
        'ctrlOutFile1
        '
        Me.ctrlOutFile1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlOutFile1.Name = "ctrlOutFile1"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ctrlOutLines1)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Γραμμές"
        '
        'ctrlOutLines1
        '
        Me.ctrlOutLines1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlOutLines1.Name = "ctrlOutLines1"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ctrlOutPrinter1)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Εκτύπωση"
        '
        'ctrlOutPrinter1
        '
        Me.ctrlOutPrinter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlOutPrinter1.Name = "ctrlOutPrinter1"
        '
        'txtDocument
        '
        Me.txtDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDocument.HideSelection = False
        Me.txtDocument.Multiline = True
        Me.txtDocument.Name = "txtDocument"
        Me.txtDocument.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDocument.TabIndex = 3
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 460)
        Me.Controls.Add(Me.txtDocument)
        Me.Controls.Add(Me.tabJobs)
        Me.Controls.Add(Me.cmbJobs)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Main"
        Me.Text = "NanoTaxLite"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.tabJobs.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnStatus As System.Windows.Forms.Button
    Friend WithEvents btnLog As System.Windows.Forms.Button
    Friend WithEvents btnHeaders As System.Windows.Forms.Button
    Friend WithEvents btnParastatika As System.Windows.Forms.Button
    Friend WithEvents btnEidosSettings As System.Windows.Forms.Button
    Friend WithEvents btnPaper As System.Windows.Forms.Button
    Friend WithEvents btnOpenText As System.Windows.Forms.Button
    Friend WithEvents btnSaveRecognition As System.Windows.Forms.Button
    Friend WithEvents btnOpenRecognition As System.Windows.Forms.Button
    Friend WithEvents cmbJobs As System.Windows.Forms.ComboBox
    Friend WithEvents tabJobs As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ctrlInputFakelosParak1 As NanoTaxLite.ctrlInputFakelosParak
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ctrlInputEktAnixn1 As NanoTaxLite.ctrlInputEktAnixn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ctrlInputLPT1 As NanoTaxLite.ctrlInputLPT
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ctrlOutFile1 As NanoTaxLite.ctrlOutFile
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ctrlOutLines1 As NanoTaxLite.ctrlOutLines
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ctrlOutPrinter1 As NanoTaxLite.ctrlOutPrinter
    Friend WithEvents txtDocument As System.Windows.Forms.TextBox
End Class
