<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlInputLPT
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbLPTInput = New System.Windows.Forms.ComboBox
        Me.numWaitReadMilisec = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.numWaitReadMilisec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "6. Ορίστε την LPT στην οποία θα γράφει."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 26)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "7. Ορίστε το χρόνο (σε ms) που θα αναμένει " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "μετά το άδειασμα της λίστας δεδομένων από την LPT (χχχ μ.δ.)." & _
            ""
        '
        'cmbLPTInput
        '
        Me.cmbLPTInput.Items.AddRange(New Object() {"LPT1", "LPT2", "LPT3"})
        Me.cmbLPTInput.Location = New System.Drawing.Point(329, 57)
        Me.cmbLPTInput.Name = "cmbLPTInput"
        Me.cmbLPTInput.Size = New System.Drawing.Size(85, 21)
        Me.cmbLPTInput.TabIndex = 4
        '
        'numWaitReadMilisec
        '
        Me.numWaitReadMilisec.Location = New System.Drawing.Point(329, 102)
        Me.numWaitReadMilisec.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numWaitReadMilisec.Name = "numWaitReadMilisec"
        Me.numWaitReadMilisec.Size = New System.Drawing.Size(85, 20)
        Me.numWaitReadMilisec.TabIndex = 5
        Me.numWaitReadMilisec.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(229, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Είσοδος LPT"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(229, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 21)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Χρόνος Αναμονής"
        '
        'ctrlInputLPT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.numWaitReadMilisec)
        Me.Controls.Add(Me.cmbLPTInput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ctrlInputLPT"
        Me.Size = New System.Drawing.Size(429, 325)
        CType(Me.numWaitReadMilisec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbLPTInput As System.Windows.Forms.ComboBox
    Friend WithEvents numWaitReadMilisec As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
