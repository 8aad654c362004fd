<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlOutLines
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbLinesSplitPAIPS = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLinesAfterText = New System.Windows.Forms.TextBox()
        Me.txtLinesAfterPAIPS = New System.Windows.Forms.TextBox()
        Me.txtSpaceOnLeftPAIPS = New System.Windows.Forms.TextBox()
        Me.lblChooseLPT = New System.Windows.Forms.Label()
        Me.cmbLPTOutput = New System.Windows.Forms.ComboBox()
        Me.chkSendFF = New System.Windows.Forms.CheckBox()
        Me.txtCutChars = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(4, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 21)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Κενές Γραμμές πριν τα Απαραίτητα Στοιχεία ΠΑΙΡΣ :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(4, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 21)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Αποστάσημο Κειμένου από τα Απαραίτητα Στοιχεία ΠΑΙΡΣ :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(4, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(268, 21)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Κενές Γραμμές μετά τα Απαραίτητα Στοιχεία ΠΑΙΡΣ :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(4, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(268, 21)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Θέση Απαραίετων Στοιχείων Παιρς"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbLinesSplitPAIPS
        '
        Me.cmbLinesSplitPAIPS.FormattingEnabled = True
        Me.cmbLinesSplitPAIPS.Items.AddRange(New Object() {"Όλα πριν τα βασικά στοιχεία", "Κάτω από τον πελάτη", "Στο κέντρο επάνω από τον πελάτη"})
        Me.cmbLinesSplitPAIPS.Location = New System.Drawing.Point(278, 13)
        Me.cmbLinesSplitPAIPS.Name = "cmbLinesSplitPAIPS"
        Me.cmbLinesSplitPAIPS.Size = New System.Drawing.Size(259, 21)
        Me.cmbLinesSplitPAIPS.TabIndex = 38
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(4, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(268, 21)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Ά-Δικ τοποθέτηση Στοιχείων ΠΑΙΡΣ :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLinesAfterText
        '
        Me.txtLinesAfterText.Location = New System.Drawing.Point(278, 82)
        Me.txtLinesAfterText.Name = "txtLinesAfterText"
        Me.txtLinesAfterText.Size = New System.Drawing.Size(259, 20)
        Me.txtLinesAfterText.TabIndex = 50
        '
        'txtLinesAfterPAIPS
        '
        Me.txtLinesAfterPAIPS.Location = New System.Drawing.Point(278, 59)
        Me.txtLinesAfterPAIPS.Name = "txtLinesAfterPAIPS"
        Me.txtLinesAfterPAIPS.Size = New System.Drawing.Size(259, 20)
        Me.txtLinesAfterPAIPS.TabIndex = 49
        '
        'txtSpaceOnLeftPAIPS
        '
        Me.txtSpaceOnLeftPAIPS.Enabled = False
        Me.txtSpaceOnLeftPAIPS.Location = New System.Drawing.Point(278, 151)
        Me.txtSpaceOnLeftPAIPS.Name = "txtSpaceOnLeftPAIPS"
        Me.txtSpaceOnLeftPAIPS.Size = New System.Drawing.Size(259, 20)
        Me.txtSpaceOnLeftPAIPS.TabIndex = 52
        '
        'lblChooseLPT
        '
        Me.lblChooseLPT.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblChooseLPT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChooseLPT.Enabled = False
        Me.lblChooseLPT.Location = New System.Drawing.Point(4, 197)
        Me.lblChooseLPT.Name = "lblChooseLPT"
        Me.lblChooseLPT.Size = New System.Drawing.Size(268, 21)
        Me.lblChooseLPT.TabIndex = 53
        Me.lblChooseLPT.Text = "Επιλέξτε Τερματικό Εξωδου LPT :"
        Me.lblChooseLPT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbLPTOutput
        '
        Me.cmbLPTOutput.Enabled = False
        Me.cmbLPTOutput.FormattingEnabled = True
        Me.cmbLPTOutput.Items.AddRange(New Object() {"LPT1", "LPT2"})
        Me.cmbLPTOutput.Location = New System.Drawing.Point(288, 197)
        Me.cmbLPTOutput.Name = "cmbLPTOutput"
        Me.cmbLPTOutput.Size = New System.Drawing.Size(82, 21)
        Me.cmbLPTOutput.TabIndex = 54
        '
        'chkSendFF
        '
        Me.chkSendFF.AutoSize = True
        Me.chkSendFF.Enabled = False
        Me.chkSendFF.Location = New System.Drawing.Point(4, 220)
        Me.chkSendFF.Name = "chkSendFF"
        Me.chkSendFF.Size = New System.Drawing.Size(167, 17)
        Me.chkSendFF.TabIndex = 55
        Me.chkSendFF.Text = "Αποστολή 'FormFeed' στον ΠΑΙΡΣ"
        Me.chkSendFF.UseVisualStyleBackColor = True
        '
        'txtCutChars
        '
        Me.txtCutChars.Enabled = False
        Me.txtCutChars.Location = New System.Drawing.Point(278, 174)
        Me.txtCutChars.Name = "txtCutChars"
        Me.txtCutChars.Size = New System.Drawing.Size(259, 20)
        Me.txtCutChars.TabIndex = 44
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(4, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(268, 21)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Χαρακτήρες αιτίας αποκοπής επιθυμητής στήλης :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(4, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(268, 21)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Αποστάσημο ΠΑΙΡΣ από Τα Απαραίτητα Στοιχεία :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctrlOutLines
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkSendFF)
        Me.Controls.Add(Me.cmbLPTOutput)
        Me.Controls.Add(Me.lblChooseLPT)
        Me.Controls.Add(Me.txtSpaceOnLeftPAIPS)
        Me.Controls.Add(Me.txtLinesAfterPAIPS)
        Me.Controls.Add(Me.txtLinesAfterText)
        Me.Controls.Add(Me.txtCutChars)
        Me.Controls.Add(Me.cmbLinesSplitPAIPS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ctrlOutLines"
        Me.Size = New System.Drawing.Size(540, 245)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbLinesSplitPAIPS As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLinesAfterText As System.Windows.Forms.TextBox
    Friend WithEvents txtLinesAfterPAIPS As System.Windows.Forms.TextBox
    Friend WithEvents txtSpaceOnLeftPAIPS As System.Windows.Forms.TextBox
    Friend WithEvents lblChooseLPT As System.Windows.Forms.Label
    Friend WithEvents cmbLPTOutput As System.Windows.Forms.ComboBox
    Friend WithEvents chkSendFF As System.Windows.Forms.CheckBox
    Friend WithEvents txtCutChars As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
