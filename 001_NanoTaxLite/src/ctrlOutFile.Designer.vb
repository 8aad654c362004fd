<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlOutFile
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
        Me.txtFileOutput = New System.Windows.Forms.TextBox
        Me.btnSelectOutputPath = New System.Windows.Forms.Button
        Me.chkSameInputOutputName = New System.Windows.Forms.CheckBox
        Me.chkOnlyPAIPS = New System.Windows.Forms.CheckBox
        Me.lblError = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 39)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "1. Ορίστε το όνομα" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "του αρχείου εξόδου καθώς και το κατάλογο" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "στο οποίο θα αποθηκευτεί"
        '
        'txtFileOutput
        '
        Me.txtFileOutput.AllowDrop = True
        Me.txtFileOutput.Location = New System.Drawing.Point(130, 16)
        Me.txtFileOutput.Name = "txtFileOutput"
        Me.txtFileOutput.Size = New System.Drawing.Size(226, 20)
        Me.txtFileOutput.TabIndex = 5
        '
        'btnSelectOutputPath
        '
        Me.btnSelectOutputPath.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.btnSelectOutputPath.Location = New System.Drawing.Point(362, 16)
        Me.btnSelectOutputPath.Name = "btnSelectOutputPath"
        Me.btnSelectOutputPath.Size = New System.Drawing.Size(25, 20)
        Me.btnSelectOutputPath.TabIndex = 6
        Me.btnSelectOutputPath.Text = "..."
        Me.btnSelectOutputPath.UseVisualStyleBackColor = True
        '
        'chkSameInputOutputName
        '
        Me.chkSameInputOutputName.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.chkSameInputOutputName.Location = New System.Drawing.Point(130, 43)
        Me.chkSameInputOutputName.Name = "chkSameInputOutputName"
        Me.chkSameInputOutputName.Size = New System.Drawing.Size(257, 20)
        Me.chkSameInputOutputName.TabIndex = 7
        Me.chkSameInputOutputName.Text = "Είσοδος με το ίδιο όνομα από τον ίδιο κατάλογο (*.txt)."
        Me.chkSameInputOutputName.UseVisualStyleBackColor = True
        '
        'chkOnlyPAIPS
        '
        Me.chkOnlyPAIPS.Location = New System.Drawing.Point(130, 69)
        Me.chkOnlyPAIPS.Name = "chkOnlyPAIPS"
        Me.chkOnlyPAIPS.Size = New System.Drawing.Size(257, 20)
        Me.chkOnlyPAIPS.TabIndex = 8
        Me.chkOnlyPAIPS.Text = "Όλοι οι κωδικοί εκτός των '000' (αρχείο μεμονωμένων παρακρατηθέντων).  "
        Me.chkOnlyPAIPS.UseVisualStyleBackColor = True
        Me.chkOnlyPAIPS.Visible = False
        '
        'lblError
        '
        Me.lblError.AutoSize = True
        Me.lblError.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.lblError.ForeColor = System.Drawing.Color.Red
        Me.lblError.Location = New System.Drawing.Point(127, 2)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(0, 13)
        Me.lblError.TabIndex = 20
        '
        'ctrlOutFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblError)
        Me.Controls.Add(Me.chkOnlyPAIPS)
        Me.Controls.Add(Me.chkSameInputOutputName)
        Me.Controls.Add(Me.btnSelectOutputPath)
        Me.Controls.Add(Me.txtFileOutput)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ctrlOutFile"
        Me.Size = New System.Drawing.Size(429, 325)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFileOutput As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectOutputPath As System.Windows.Forms.Button
    Friend WithEvents chkSameInputOutputName As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlyPAIPS As System.Windows.Forms.CheckBox
    Friend WithEvents lblError As System.Windows.Forms.Label

End Class
