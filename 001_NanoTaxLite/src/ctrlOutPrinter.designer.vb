<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlOutPrinter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grbMorfh_PAIPS = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbSplitPAIPS = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ellipsePAIPSColor = New System.Windows.Forms.PictureBox()
        Me.txtXPSOutFontSize = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbXPSOutFont = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grbPAIPS_POSISION = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPAIPS = New System.Windows.Forms.Label()
        Me.cmbPAIPSPosition = New System.Windows.Forms.ComboBox()
        Me.chkDraftPrinterOut = New System.Windows.Forms.CheckBox()
        Me.cmbXPSOutPrinter = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblBackImg = New System.Windows.Forms.Label()
        Me.btnSelectBackImg = New System.Windows.Forms.Button()
        Me.txtMoveDocumentY = New System.Windows.Forms.NumericUpDown()
        Me.txtMoveDocumentX = New System.Windows.Forms.NumericUpDown()
        Me.txtPAIPSLocationX = New System.Windows.Forms.NumericUpDown()
        Me.txtPAIPSLocationY = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1.SuspendLayout()
        Me.grbMorfh_PAIPS.SuspendLayout()
        CType(Me.ellipsePAIPSColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPAIPS_POSISION.SuspendLayout()
        CType(Me.txtMoveDocumentY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoveDocumentX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPAIPSLocationX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPAIPSLocationY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 258)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(234, 118)
        Me.GroupBox1.TabIndex = 39
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Προεπισκοπήση Αποτελέσματος :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(71, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Προεπισκόπηση"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(196, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Τέλος Προεπισκόπησης Αποτελεσμάτος"
        '
        'grbMorfh_PAIPS
        '
        Me.grbMorfh_PAIPS.Controls.Add(Me.Label4)
        Me.grbMorfh_PAIPS.Controls.Add(Me.Label15)
        Me.grbMorfh_PAIPS.Controls.Add(Me.cmbSplitPAIPS)
        Me.grbMorfh_PAIPS.Controls.Add(Me.Label12)
        Me.grbMorfh_PAIPS.Controls.Add(Me.ellipsePAIPSColor)
        Me.grbMorfh_PAIPS.Controls.Add(Me.txtXPSOutFontSize)
        Me.grbMorfh_PAIPS.Controls.Add(Me.Label11)
        Me.grbMorfh_PAIPS.Controls.Add(Me.cmbXPSOutFont)
        Me.grbMorfh_PAIPS.Controls.Add(Me.Label10)
        Me.grbMorfh_PAIPS.Location = New System.Drawing.Point(0, 68)
        Me.grbMorfh_PAIPS.Name = "grbMorfh_PAIPS"
        Me.grbMorfh_PAIPS.Size = New System.Drawing.Size(284, 182)
        Me.grbMorfh_PAIPS.TabIndex = 38
        Me.grbMorfh_PAIPS.TabStop = False
        Me.grbMorfh_PAIPS.Text = "Μορφοποιήσει Στοιχείων ΠΑΙΡΣ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(212, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "pixels at top"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Διαχωρισμός :"
        '
        'cmbSplitPAIPS
        '
        Me.cmbSplitPAIPS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSplitPAIPS.FormattingEnabled = True
        Me.cmbSplitPAIPS.Items.AddRange(New Object() {"Άμεσα", "Με κενή γραμμή μεταξύ"})
        Me.cmbSplitPAIPS.Location = New System.Drawing.Point(79, 143)
        Me.cmbSplitPAIPS.Name = "cmbSplitPAIPS"
        Me.cmbSplitPAIPS.Size = New System.Drawing.Size(127, 21)
        Me.cmbSplitPAIPS.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Χρώμα"
        '
        'ellipsePAIPSColor
        '
        Me.ellipsePAIPSColor.BackColor = System.Drawing.Color.Black
        Me.ellipsePAIPSColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ellipsePAIPSColor.ErrorImage = Nothing
        Me.ellipsePAIPSColor.Location = New System.Drawing.Point(47, 31)
        Me.ellipsePAIPSColor.Name = "ellipsePAIPSColor"
        Me.ellipsePAIPSColor.Size = New System.Drawing.Size(18, 18)
        Me.ellipsePAIPSColor.TabIndex = 21
        Me.ellipsePAIPSColor.TabStop = False
        '
        'txtXPSOutFontSize
        '
        Me.txtXPSOutFontSize.Culture = New System.Globalization.CultureInfo("el-GR")
        Me.txtXPSOutFontSize.Location = New System.Drawing.Point(245, 34)
        Me.txtXPSOutFontSize.Mask = "00"
        Me.txtXPSOutFontSize.Name = "txtXPSOutFontSize"
        Me.txtXPSOutFontSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtXPSOutFontSize.Size = New System.Drawing.Size(33, 20)
        Me.txtXPSOutFontSize.TabIndex = 17
        Me.txtXPSOutFontSize.Text = "12"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(194, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Μέγεθος"
        '
        'cmbXPSOutFont
        '
        Me.cmbXPSOutFont.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbXPSOutFont.FormattingEnabled = True
        Me.cmbXPSOutFont.Items.AddRange(New Object() {"Lucida Console", "Courier New", "Font Έξωδου 3", "Font Έξωδου 4"})
        Me.cmbXPSOutFont.Location = New System.Drawing.Point(79, 70)
        Me.cmbXPSOutFont.Name = "cmbXPSOutFont"
        Me.cmbXPSOutFont.Size = New System.Drawing.Size(127, 21)
        Me.cmbXPSOutFont.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Γραμματοσειρά"
        '
        'grbPAIPS_POSISION
        '
        Me.grbPAIPS_POSISION.Controls.Add(Me.txtPAIPSLocationY)
        Me.grbPAIPS_POSISION.Controls.Add(Me.txtPAIPSLocationX)
        Me.grbPAIPS_POSISION.Controls.Add(Me.Label5)
        Me.grbPAIPS_POSISION.Controls.Add(Me.lblPAIPS)
        Me.grbPAIPS_POSISION.Controls.Add(Me.cmbPAIPSPosition)
        Me.grbPAIPS_POSISION.Location = New System.Drawing.Point(0, 0)
        Me.grbPAIPS_POSISION.Name = "grbPAIPS_POSISION"
        Me.grbPAIPS_POSISION.Size = New System.Drawing.Size(522, 62)
        Me.grbPAIPS_POSISION.TabIndex = 37
        Me.grbPAIPS_POSISION.TabStop = False
        Me.grbPAIPS_POSISION.Text = "Γενικά Στοιχεία Εκτύπωσης ΠΑΙΡΣ :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(257, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Θέση Στοιχείων ΠΑΙΡΣ"
        '
        'lblPAIPS
        '
        Me.lblPAIPS.AutoSize = True
        Me.lblPAIPS.Location = New System.Drawing.Point(19, 19)
        Me.lblPAIPS.Name = "lblPAIPS"
        Me.lblPAIPS.Size = New System.Drawing.Size(71, 13)
        Me.lblPAIPS.TabIndex = 1
        Me.lblPAIPS.Text = "Θέση ΠΑΙΡΣ :"
        '
        'cmbPAIPSPosition
        '
        Me.cmbPAIPSPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPAIPSPosition.FormattingEnabled = True
        Me.cmbPAIPSPosition.Items.AddRange(New Object() {"Αριστερά", "Κέντρο", "Δεξιά"})
        Me.cmbPAIPSPosition.Location = New System.Drawing.Point(97, 16)
        Me.cmbPAIPSPosition.Name = "cmbPAIPSPosition"
        Me.cmbPAIPSPosition.Size = New System.Drawing.Size(127, 21)
        Me.cmbPAIPSPosition.TabIndex = 0
        '
        'chkDraftPrinterOut
        '
        Me.chkDraftPrinterOut.AutoSize = True
        Me.chkDraftPrinterOut.Location = New System.Drawing.Point(299, 248)
        Me.chkDraftPrinterOut.Name = "chkDraftPrinterOut"
        Me.chkDraftPrinterOut.Size = New System.Drawing.Size(113, 17)
        Me.chkDraftPrinterOut.TabIndex = 40
        Me.chkDraftPrinterOut.Text = "'Εκτύπωση Πρόχειρη"
        Me.chkDraftPrinterOut.UseVisualStyleBackColor = True
        '
        'cmbXPSOutPrinter
        '
        Me.cmbXPSOutPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbXPSOutPrinter.FormattingEnabled = True
        Me.cmbXPSOutPrinter.Location = New System.Drawing.Point(299, 293)
        Me.cmbXPSOutPrinter.Name = "cmbXPSOutPrinter"
        Me.cmbXPSOutPrinter.Size = New System.Drawing.Size(215, 21)
        Me.cmbXPSOutPrinter.TabIndex = 45
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(296, 271)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 13)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Επιλέξτε Εκτυπωτή για Έξωδο :"
        '
        'lblBackImg
        '
        Me.lblBackImg.AutoSize = True
        Me.lblBackImg.Location = New System.Drawing.Point(296, 339)
        Me.lblBackImg.Name = "lblBackImg"
        Me.lblBackImg.Size = New System.Drawing.Size(178, 13)
        Me.lblBackImg.TabIndex = 46
        Me.lblBackImg.Text = "Εικόνα Φόντου <Η/Υ Εκτύπωσης>"
        '
        'btnSelectBackImg
        '
        Me.btnSelectBackImg.Location = New System.Drawing.Point(299, 359)
        Me.btnSelectBackImg.Name = "btnSelectBackImg"
        Me.btnSelectBackImg.Size = New System.Drawing.Size(214, 23)
        Me.btnSelectBackImg.TabIndex = 47
        '
        'txtMoveDocumentY
        '
        Me.txtMoveDocumentY.Location = New System.Drawing.Point(319, 31)
        Me.txtMoveDocumentY.Name = "txtMoveDocumentY"
        Me.txtMoveDocumentY.Size = New System.Drawing.Size(116, 20)
        Me.txtMoveDocumentY.TabIndex = 25
        Me.txtMoveDocumentY.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'txtMoveDocumentX
        '
        Me.txtMoveDocumentX.Location = New System.Drawing.Point(319, 5)
        Me.txtMoveDocumentX.Name = "txtMoveDocumentX"
        Me.txtMoveDocumentX.Size = New System.Drawing.Size(116, 20)
        Me.txtMoveDocumentX.TabIndex = 24
        Me.txtMoveDocumentX.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'txtPAIPSLocationX
        '
        Me.txtPAIPSLocationX.Location = New System.Drawing.Point(328, 14)
        Me.txtPAIPSLocationX.Name = "txtPAIPSLocationX"
        Me.txtPAIPSLocationX.Size = New System.Drawing.Size(88, 20)
        Me.txtPAIPSLocationX.TabIndex = 24
        Me.txtPAIPSLocationX.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'txtPAIPSLocationY
        '
        Me.txtPAIPSLocationY.Location = New System.Drawing.Point(428, 14)
        Me.txtPAIPSLocationY.Name = "txtPAIPSLocationY"
        Me.txtPAIPSLocationY.Size = New System.Drawing.Size(88, 20)
        Me.txtPAIPSLocationY.TabIndex = 25
        Me.txtPAIPSLocationY.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'ctrlOutPrinter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSelectBackImg)
        Me.Controls.Add(Me.lblBackImg)
        Me.Controls.Add(Me.cmbXPSOutPrinter)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.chkDraftPrinterOut)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbMorfh_PAIPS)
        Me.Controls.Add(Me.grbPAIPS_POSISION)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ctrlOutPrinter"
        Me.Size = New System.Drawing.Size(522, 383)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbMorfh_PAIPS.ResumeLayout(False)
        Me.grbMorfh_PAIPS.PerformLayout()
        CType(Me.ellipsePAIPSColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbPAIPS_POSISION.ResumeLayout(False)
        Me.grbPAIPS_POSISION.PerformLayout()
        CType(Me.txtMoveDocumentY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoveDocumentX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPAIPSLocationX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPAIPSLocationY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents grbMorfh_PAIPS As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbSplitPAIPS As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ellipsePAIPSColor As System.Windows.Forms.PictureBox
    Friend WithEvents txtXPSOutFontSize As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbXPSOutFont As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents grbPAIPS_POSISION As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblPAIPS As System.Windows.Forms.Label
    Friend WithEvents cmbPAIPSPosition As System.Windows.Forms.ComboBox
    Friend WithEvents chkDraftPrinterOut As System.Windows.Forms.CheckBox
    Friend WithEvents cmbXPSOutPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblBackImg As System.Windows.Forms.Label
    Friend WithEvents btnSelectBackImg As System.Windows.Forms.Button
    Friend WithEvents txtMoveDocumentY As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtMoveDocumentX As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPAIPSLocationX As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPAIPSLocationY As System.Windows.Forms.NumericUpDown

End Class
