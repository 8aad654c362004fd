<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlOutPrinterSplitDown
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        
    End Sub
    Friend WithEvents btnSelectBackImg As System.Windows.Forms.Button
    Friend WithEvents lblBackImg As System.Windows.Forms.Label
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
    Friend WithEvents txtPAIPSLocationX As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPAIPSLocationY As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtMoveDocumentY As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtMoveDocumentX As System.Windows.Forms.NumericUpDown

End Class
