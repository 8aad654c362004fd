<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class winLOG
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
    Me.lst = New System.Windows.Forms.ListBox
    Me.SuspendLayout()
    '
    'lst
    '
    Me.lst.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lst.Font = New System.Drawing.Font("Lucida Console", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lst.FormattingEnabled = True
    Me.lst.ItemHeight = 12
    Me.lst.Location = New System.Drawing.Point(0, 0)
    Me.lst.Name = "lst"
    Me.lst.Size = New System.Drawing.Size(320, 160)
    Me.lst.TabIndex = 1
    '
    'winLOG
    '
    Me.ClientSize = New System.Drawing.Size(320, 160)
    Me.Controls.Add(Me.lst)
    Me.MinimumSize = New System.Drawing.Size(320, 142)
    Me.Name = "winLOG"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "LOG"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents lst As System.Windows.Forms.ListBox
End Class
