<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlInputEktAnixn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctrlInputEktAnixn))
        Me.cmbWindowsInput = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAddVirtualPrinter = New System.Windows.Forms.Button
        Me.btnDeleteVirtualPrinter = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkAllPrinters = New System.Windows.Forms.CheckBox
        Me.linkAFileMethod = New System.Windows.Forms.LinkLabel
        Me.pAFileMethod = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.numHorizontalFactor = New System.Windows.Forms.NumericUpDown
        Me.rdbtnHorizontalFactor = New System.Windows.Forms.RadioButton
        Me.rdbtnAVERAGE = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.pAFileMethod.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.numHorizontalFactor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbWindowsInput
        '
        Me.cmbWindowsInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmbWindowsInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWindowsInput.Location = New System.Drawing.Point(31, 67)
        Me.cmbWindowsInput.Name = "cmbWindowsInput"
        Me.cmbWindowsInput.Size = New System.Drawing.Size(375, 21)
        Me.cmbWindowsInput.Sorted = True
        Me.cmbWindowsInput.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(24, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(382, 43)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "14. Please enter the [Virtual]/[Distiller] PDF printer you have installed on your" & _
            " computer. Beware that the driver must allow ""PrintTofile"" functionality. Hit ""A" & _
            "dd Virtual Printer"" button to add this new printer in the list."
        '
        'btnAddVirtualPrinter
        '
        Me.btnAddVirtualPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddVirtualPrinter.Location = New System.Drawing.Point(237, 94)
        Me.btnAddVirtualPrinter.Name = "btnAddVirtualPrinter"
        Me.btnAddVirtualPrinter.Size = New System.Drawing.Size(117, 23)
        Me.btnAddVirtualPrinter.TabIndex = 14
        Me.btnAddVirtualPrinter.Text = "Add Virtual Printer"
        Me.btnAddVirtualPrinter.UseVisualStyleBackColor = True
        '
        'btnDeleteVirtualPrinter
        '
        Me.btnDeleteVirtualPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteVirtualPrinter.Location = New System.Drawing.Point(123, 94)
        Me.btnDeleteVirtualPrinter.Name = "btnDeleteVirtualPrinter"
        Me.btnDeleteVirtualPrinter.Size = New System.Drawing.Size(108, 23)
        Me.btnDeleteVirtualPrinter.TabIndex = 15
        Me.btnDeleteVirtualPrinter.Text = "Delete Printer"
        Me.btnDeleteVirtualPrinter.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(24, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(382, 83)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'chkAllPrinters
        '
        Me.chkAllPrinters.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAllPrinters.Checked = True
        Me.chkAllPrinters.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllPrinters.Location = New System.Drawing.Point(21, 94)
        Me.chkAllPrinters.Name = "chkAllPrinters"
        Me.chkAllPrinters.Size = New System.Drawing.Size(96, 23)
        Me.chkAllPrinters.TabIndex = 23
        Me.chkAllPrinters.Text = "All Printers"
        '
        'linkAFileMethod
        '
        Me.linkAFileMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linkAFileMethod.Location = New System.Drawing.Point(260, 5)
        Me.linkAFileMethod.Name = "linkAFileMethod"
        Me.linkAFileMethod.Size = New System.Drawing.Size(108, 13)
        Me.linkAFileMethod.TabIndex = 24
        Me.linkAFileMethod.TabStop = True
        Me.linkAFileMethod.Text = "View Docs Page."
        Me.linkAFileMethod.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'pAFileMethod
        '
        Me.pAFileMethod.Controls.Add(Me.Panel2)
        Me.pAFileMethod.Controls.Add(Me.cmbWindowsInput)
        Me.pAFileMethod.Controls.Add(Me.linkAFileMethod)
        Me.pAFileMethod.Controls.Add(Me.chkAllPrinters)
        Me.pAFileMethod.Controls.Add(Me.btnDeleteVirtualPrinter)
        Me.pAFileMethod.Controls.Add(Me.Label4)
        Me.pAFileMethod.Controls.Add(Me.btnAddVirtualPrinter)
        Me.pAFileMethod.Controls.Add(Me.Label1)
        Me.pAFileMethod.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.pAFileMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pAFileMethod.Location = New System.Drawing.Point(0, 0)
        Me.pAFileMethod.Name = "pAFileMethod"
        Me.pAFileMethod.Size = New System.Drawing.Size(429, 325)
        Me.pAFileMethod.TabIndex = 25
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.numHorizontalFactor)
        Me.Panel2.Controls.Add(Me.rdbtnHorizontalFactor)
        Me.Panel2.Controls.Add(Me.rdbtnAVERAGE)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(24, 244)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(381, 75)
        Me.Panel2.TabIndex = 25
        '
        'numHorizontalFactor
        '
        Me.numHorizontalFactor.Location = New System.Drawing.Point(178, 45)
        Me.numHorizontalFactor.Name = "numHorizontalFactor"
        Me.numHorizontalFactor.Size = New System.Drawing.Size(72, 20)
        Me.numHorizontalFactor.TabIndex = 3
        Me.numHorizontalFactor.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'rdbtnHorizontalFactor
        '
        Me.rdbtnHorizontalFactor.Checked = True
        Me.rdbtnHorizontalFactor.Location = New System.Drawing.Point(12, 45)
        Me.rdbtnHorizontalFactor.Name = "rdbtnHorizontalFactor"
        Me.rdbtnHorizontalFactor.Size = New System.Drawing.Size(171, 22)
        Me.rdbtnHorizontalFactor.TabIndex = 4
        Me.rdbtnHorizontalFactor.TabStop = True
        Me.rdbtnHorizontalFactor.Text = "Elachistos Koines Diairesis ="
        '
        'rdbtnAVERAGE
        '
        Me.rdbtnAVERAGE.AutoCheck = False
        Me.rdbtnAVERAGE.Enabled = False
        Me.rdbtnAVERAGE.Location = New System.Drawing.Point(12, 23)
        Me.rdbtnAVERAGE.Name = "rdbtnAVERAGE"
        Me.rdbtnAVERAGE.Size = New System.Drawing.Size(160, 16)
        Me.rdbtnAVERAGE.TabIndex = 5
        Me.rdbtnAVERAGE.Text = "Meso Oros"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(354, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Κατάλληλο για στήλες που αποτελούνται από ενιαίες λέξεις μεγέθους μικρότερο απο το" & _
            " κενό μεταξύ των στηλών."
        '
        'ctrlInputEktAnixn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pAFileMethod)
        Me.Name = "ctrlInputEktAnixn"
        Me.Size = New System.Drawing.Size(429, 325)
        Me.pAFileMethod.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.numHorizontalFactor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbWindowsInput As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAddVirtualPrinter As System.Windows.Forms.Button
    Friend WithEvents btnDeleteVirtualPrinter As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAllPrinters As System.Windows.Forms.CheckBox
    Friend WithEvents linkAFileMethod As System.Windows.Forms.LinkLabel
    Friend WithEvents pAFileMethod As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents numHorizontalFactor As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdbtnHorizontalFactor As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtnAVERAGE As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
