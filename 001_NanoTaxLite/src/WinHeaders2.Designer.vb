<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class winHeaders2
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
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.txt4 = New System.Windows.Forms.TextBox
    Me.txt3 = New System.Windows.Forms.TextBox
    Me.txt2 = New System.Windows.Forms.TextBox
    Me.txt1 = New System.Windows.Forms.TextBox
    Me.txt5 = New System.Windows.Forms.TextBox
    Me.txt6 = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.btnCenter1 = New System.Windows.Forms.Button
    Me.btnCenter2 = New System.Windows.Forms.Button
    Me.btnCenter3 = New System.Windows.Forms.Button
    Me.btnCenter4 = New System.Windows.Forms.Button
    Me.btnCenter5 = New System.Windows.Forms.Button
    Me.btnCenter6 = New System.Windows.Forms.Button
    Me.chkWidth2 = New System.Windows.Forms.CheckBox
    Me.chkWidth3 = New System.Windows.Forms.CheckBox
    Me.chkWidth4 = New System.Windows.Forms.CheckBox
    Me.chkWidth5 = New System.Windows.Forms.CheckBox
    Me.chkWidth6 = New System.Windows.Forms.CheckBox
    Me.chkWidth1 = New System.Windows.Forms.CheckBox
    Me.chkHeight1 = New System.Windows.Forms.CheckBox
    Me.chkHeight2 = New System.Windows.Forms.CheckBox
    Me.chkHeight3 = New System.Windows.Forms.CheckBox
    Me.chkHeight4 = New System.Windows.Forms.CheckBox
    Me.chkHeight5 = New System.Windows.Forms.CheckBox
    Me.chkHeight6 = New System.Windows.Forms.CheckBox
    Me.lblStat = New System.Windows.Forms.Label
    Me.btnCancel = New System.Windows.Forms.Button
    Me.btnSave = New System.Windows.Forms.Button
    Me.btnRead = New System.Windows.Forms.Button
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 8
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 56.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 62.8125!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.txt4, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.txt3, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.txt2, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.txt1, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.txt5, 0, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.txt6, 0, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.Label3, 7, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.btnCenter1, 3, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.btnCenter2, 3, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.btnCenter3, 3, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.btnCenter4, 3, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.btnCenter5, 3, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.btnCenter6, 3, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.chkWidth2, 4, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.chkWidth3, 4, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.chkWidth4, 4, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.chkWidth5, 4, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.chkWidth6, 4, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.chkWidth1, 4, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.chkHeight1, 5, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.chkHeight2, 5, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.chkHeight3, 5, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.chkHeight4, 5, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.chkHeight5, 5, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.chkHeight6, 5, 5)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 6
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(384, 192)
    Me.TableLayoutPanel1.TabIndex = 3
    '
    'txt4
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.txt4, 3)
    Me.txt4.Dock = System.Windows.Forms.DockStyle.Top
    Me.txt4.Location = New System.Drawing.Point(1, 99)
    Me.txt4.MaxLength = 42
    Me.txt4.Name = "txt4"
    Me.txt4.Size = New System.Drawing.Size(174, 22)
    Me.txt4.TabIndex = 51
    '
    'txt3
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.txt3, 3)
    Me.txt3.Dock = System.Windows.Forms.DockStyle.Top
    Me.txt3.Location = New System.Drawing.Point(1, 67)
    Me.txt3.MaxLength = 42
    Me.txt3.Name = "txt3"
    Me.txt3.Size = New System.Drawing.Size(174, 22)
    Me.txt3.TabIndex = 50
    '
    'txt2
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.txt2, 3)
    Me.txt2.Dock = System.Windows.Forms.DockStyle.Top
    Me.txt2.Location = New System.Drawing.Point(1, 35)
    Me.txt2.MaxLength = 42
    Me.txt2.Name = "txt2"
    Me.txt2.Size = New System.Drawing.Size(174, 22)
    Me.txt2.TabIndex = 49
    '
    'txt1
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.txt1, 3)
    Me.txt1.Dock = System.Windows.Forms.DockStyle.Top
    Me.txt1.Location = New System.Drawing.Point(1, 3)
    Me.txt1.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
    Me.txt1.MaxLength = 42
    Me.txt1.Name = "txt1"
    Me.txt1.Size = New System.Drawing.Size(174, 22)
    Me.txt1.TabIndex = 11
    '
    'txt5
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.txt5, 3)
    Me.txt5.Dock = System.Windows.Forms.DockStyle.Top
    Me.txt5.Location = New System.Drawing.Point(1, 131)
    Me.txt5.MaxLength = 42
    Me.txt5.Name = "txt5"
    Me.txt5.Size = New System.Drawing.Size(174, 22)
    Me.txt5.TabIndex = 52
    '
    'txt6
    '
    Me.TableLayoutPanel1.SetColumnSpan(Me.txt6, 3)
    Me.txt6.Dock = System.Windows.Forms.DockStyle.Top
    Me.txt6.Location = New System.Drawing.Point(1, 163)
    Me.txt6.MaxLength = 42
    Me.txt6.Name = "txt6"
    Me.txt6.Size = New System.Drawing.Size(174, 22)
    Me.txt6.TabIndex = 53
    '
    'Label3
    '
    Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.Label3.AutoSize = True
    Me.Label3.ForeColor = System.Drawing.Color.Black
    Me.Label3.Location = New System.Drawing.Point(292, 5)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(24, 13)
    Me.Label3.TabIndex = 47
    Me.Label3.Text = "Max"
    '
    'Label1
    '
    Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.Label1.AutoSize = True
    Me.Label1.ForeColor = System.Drawing.Color.Black
    Me.Label1.Location = New System.Drawing.Point(93, 5)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(36, 13)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = "Center"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label2
    '
    Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.Label2.AutoSize = True
    Me.Label2.ForeColor = System.Drawing.Color.Black
    Me.Label2.Location = New System.Drawing.Point(255, 5)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(28, 13)
    Me.Label2.TabIndex = 6
    Me.Label2.Text = "Freq"
    '
    'btnCenter1
    '
    Me.btnCenter1.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.btnCenter1.Location = New System.Drawing.Point(180, 1)
    Me.btnCenter1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
    Me.btnCenter1.Name = "btnCenter1"
    Me.btnCenter1.Size = New System.Drawing.Size(20, 30)
    Me.btnCenter1.TabIndex = 24
    Me.btnCenter1.Text = "C"
    Me.btnCenter1.UseVisualStyleBackColor = True
    '
    'btnCenter2
    '
    Me.btnCenter2.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.btnCenter2.Location = New System.Drawing.Point(180, 33)
    Me.btnCenter2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
    Me.btnCenter2.Name = "btnCenter2"
    Me.btnCenter2.Size = New System.Drawing.Size(20, 30)
    Me.btnCenter2.TabIndex = 35
    Me.btnCenter2.Text = "C"
    Me.btnCenter2.UseVisualStyleBackColor = True
    '
    'btnCenter3
    '
    Me.btnCenter3.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.btnCenter3.Location = New System.Drawing.Point(180, 65)
    Me.btnCenter3.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
    Me.btnCenter3.Name = "btnCenter3"
    Me.btnCenter3.Size = New System.Drawing.Size(20, 30)
    Me.btnCenter3.TabIndex = 36
    Me.btnCenter3.Text = "C"
    Me.btnCenter3.UseVisualStyleBackColor = True
    '
    'btnCenter4
    '
    Me.btnCenter4.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.btnCenter4.Location = New System.Drawing.Point(180, 97)
    Me.btnCenter4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
    Me.btnCenter4.Name = "btnCenter4"
    Me.btnCenter4.Size = New System.Drawing.Size(20, 30)
    Me.btnCenter4.TabIndex = 37
    Me.btnCenter4.Text = "C"
    Me.btnCenter4.UseVisualStyleBackColor = True
    '
    'btnCenter5
    '
    Me.btnCenter5.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.btnCenter5.Location = New System.Drawing.Point(180, 129)
    Me.btnCenter5.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
    Me.btnCenter5.Name = "btnCenter5"
    Me.btnCenter5.Size = New System.Drawing.Size(20, 30)
    Me.btnCenter5.TabIndex = 38
    Me.btnCenter5.Text = "C"
    Me.btnCenter5.UseVisualStyleBackColor = True
    '
    'btnCenter6
    '
    Me.btnCenter6.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.btnCenter6.Location = New System.Drawing.Point(180, 161)
    Me.btnCenter6.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
    Me.btnCenter6.Name = "btnCenter6"
    Me.btnCenter6.Size = New System.Drawing.Size(20, 30)
    Me.btnCenter6.TabIndex = 39
    Me.btnCenter6.Text = "C"
    Me.btnCenter6.UseVisualStyleBackColor = True
    '
    'chkWidth2
    '
    Me.chkWidth2.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.chkWidth2.AutoSize = True
    Me.chkWidth2.Location = New System.Drawing.Point(217, 39)
    Me.chkWidth2.Name = "chkWidth2"
    Me.chkWidth2.Size = New System.Drawing.Size(15, 14)
    Me.chkWidth2.TabIndex = 30
    Me.chkWidth2.UseVisualStyleBackColor = True
    '
    'chkWidth3
    '
    Me.chkWidth3.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.chkWidth3.AutoSize = True
    Me.chkWidth3.Location = New System.Drawing.Point(217, 71)
    Me.chkWidth3.Name = "chkWidth3"
    Me.chkWidth3.Size = New System.Drawing.Size(15, 14)
    Me.chkWidth3.TabIndex = 31
    Me.chkWidth3.UseVisualStyleBackColor = True
    '
    'chkWidth4
    '
    Me.chkWidth4.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.chkWidth4.AutoSize = True
    Me.chkWidth4.Location = New System.Drawing.Point(217, 103)
    Me.chkWidth4.Name = "chkWidth4"
    Me.chkWidth4.Size = New System.Drawing.Size(15, 14)
    Me.chkWidth4.TabIndex = 32
    Me.chkWidth4.UseVisualStyleBackColor = True
    '
    'chkWidth5
    '
    Me.chkWidth5.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.chkWidth5.AutoSize = True
    Me.chkWidth5.Location = New System.Drawing.Point(217, 135)
    Me.chkWidth5.Name = "chkWidth5"
    Me.chkWidth5.Size = New System.Drawing.Size(15, 14)
    Me.chkWidth5.TabIndex = 33
    Me.chkWidth5.UseVisualStyleBackColor = True
    '
    'chkWidth6
    '
    Me.chkWidth6.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.chkWidth6.AutoSize = True
    Me.chkWidth6.Location = New System.Drawing.Point(217, 167)
    Me.chkWidth6.Name = "chkWidth6"
    Me.chkWidth6.Size = New System.Drawing.Size(15, 14)
    Me.chkWidth6.TabIndex = 34
    Me.chkWidth6.UseVisualStyleBackColor = True
    '
    'chkWidth1
    '
    Me.chkWidth1.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.chkWidth1.AutoSize = True
    Me.chkWidth1.Location = New System.Drawing.Point(217, 7)
    Me.chkWidth1.Name = "chkWidth1"
    Me.chkWidth1.Size = New System.Drawing.Size(15, 14)
    Me.chkWidth1.TabIndex = 25
    Me.chkWidth1.UseVisualStyleBackColor = True
    '
    'chkHeight1
    '
    Me.chkHeight1.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.chkHeight1.AutoSize = True
    Me.chkHeight1.Location = New System.Drawing.Point(258, 39)
    Me.chkHeight1.Name = "chkHeight1"
    Me.chkHeight1.Size = New System.Drawing.Size(14, 14)
    Me.chkHeight1.TabIndex = 0
    Me.chkHeight1.UseVisualStyleBackColor = True
    '
    'chkHeight2
    '
    Me.chkHeight2.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.chkHeight2.AutoSize = True
    Me.chkHeight2.Location = New System.Drawing.Point(258, 71)
    Me.chkHeight2.Name = "chkHeight2"
    Me.chkHeight2.Size = New System.Drawing.Size(14, 14)
    Me.chkHeight2.TabIndex = 42
    Me.chkHeight2.UseVisualStyleBackColor = True
    '
    'chkHeight3
    '
    Me.chkHeight3.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.chkHeight3.AutoSize = True
    Me.chkHeight3.Location = New System.Drawing.Point(258, 103)
    Me.chkHeight3.Name = "chkHeight3"
    Me.chkHeight3.Size = New System.Drawing.Size(14, 14)
    Me.chkHeight3.TabIndex = 43
    Me.chkHeight3.UseVisualStyleBackColor = True
    '
    'chkHeight4
    '
    Me.chkHeight4.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.chkHeight4.AutoSize = True
    Me.chkHeight4.Location = New System.Drawing.Point(258, 135)
    Me.chkHeight4.Name = "chkHeight4"
    Me.chkHeight4.Size = New System.Drawing.Size(14, 14)
    Me.chkHeight4.TabIndex = 44
    Me.chkHeight4.UseVisualStyleBackColor = True
    '
    'chkHeight5
    '
    Me.chkHeight5.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.chkHeight5.AutoSize = True
    Me.chkHeight5.Location = New System.Drawing.Point(258, 167)
    Me.chkHeight5.Name = "chkHeight5"
    Me.chkHeight5.Size = New System.Drawing.Size(14, 14)
    Me.chkHeight5.TabIndex = 45
    Me.chkHeight5.UseVisualStyleBackColor = True
    '
    'chkHeight6
    '
    Me.chkHeight6.Anchor = System.Windows.Forms.AnchorStyles.Top
    Me.chkHeight6.AutoSize = True
    Me.chkHeight6.Location = New System.Drawing.Point(258, 199)
    Me.chkHeight6.Name = "chkHeight6"
    Me.chkHeight6.Size = New System.Drawing.Size(14, 14)
    Me.chkHeight6.TabIndex = 46
    Me.chkHeight6.UseVisualStyleBackColor = True
    '
    'lblStat
    '
    Me.lblStat.Location = New System.Drawing.Point(4, 220)
    Me.lblStat.Name = "lblStat"
    Me.lblStat.Size = New System.Drawing.Size(252, 15)
    Me.lblStat.TabIndex = 40
    Me.lblStat.Text = "Stato:"
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.ForeColor = System.Drawing.Color.Black
    Me.btnCancel.Location = New System.Drawing.Point(263, 215)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(62, 23)
    Me.btnCancel.TabIndex = 12
    Me.btnCancel.Text = "&Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'btnSave
    '
    Me.btnSave.ForeColor = System.Drawing.Color.Black
    Me.btnSave.Location = New System.Drawing.Point(332, 215)
    Me.btnSave.Name = "btnSave"
    Me.btnSave.Size = New System.Drawing.Size(47, 23)
    Me.btnSave.TabIndex = 28
    Me.btnSave.Text = "&Save"
    Me.btnSave.UseVisualStyleBackColor = True
    '
    'btnRead
    '
    Me.btnRead.ForeColor = System.Drawing.Color.Black
    Me.btnRead.Location = New System.Drawing.Point(207, 215)
    Me.btnRead.Name = "btnRead"
    Me.btnRead.Size = New System.Drawing.Size(50, 23)
    Me.btnRead.TabIndex = 48
    Me.btnRead.Text = "&Read"
    Me.btnRead.UseVisualStyleBackColor = True
    '
    'winHeaders2
    '
    Me.AcceptButton = Me.btnSave
    Me.ClientSize = New System.Drawing.Size(384, 242)
    Me.Controls.Add(Me.btnRead)
    Me.Controls.Add(Me.btnSave)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.lblStat)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Name = "winHeaders2"
    Me.Text = "Header e Footer"
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents txt4 As System.Windows.Forms.TextBox
  Friend WithEvents txt3 As System.Windows.Forms.TextBox
  Friend WithEvents txt2 As System.Windows.Forms.TextBox
  Friend WithEvents txt1 As System.Windows.Forms.TextBox
  Friend WithEvents txt5 As System.Windows.Forms.TextBox
  Friend WithEvents txt6 As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents btnCenter1 As System.Windows.Forms.Button
  Friend WithEvents btnCenter2 As System.Windows.Forms.Button
  Friend WithEvents btnCenter3 As System.Windows.Forms.Button
  Friend WithEvents btnCenter4 As System.Windows.Forms.Button
  Friend WithEvents btnCenter5 As System.Windows.Forms.Button
  Friend WithEvents btnCenter6 As System.Windows.Forms.Button
  Friend WithEvents chkWidth2 As System.Windows.Forms.CheckBox
  Friend WithEvents chkWidth3 As System.Windows.Forms.CheckBox
  Friend WithEvents chkWidth4 As System.Windows.Forms.CheckBox
  Friend WithEvents chkWidth5 As System.Windows.Forms.CheckBox
  Friend WithEvents chkWidth6 As System.Windows.Forms.CheckBox
  Friend WithEvents chkWidth1 As System.Windows.Forms.CheckBox
  Friend WithEvents chkHeight1 As System.Windows.Forms.CheckBox
  Friend WithEvents chkHeight2 As System.Windows.Forms.CheckBox
  Friend WithEvents chkHeight3 As System.Windows.Forms.CheckBox
  Friend WithEvents chkHeight4 As System.Windows.Forms.CheckBox
  Friend WithEvents chkHeight5 As System.Windows.Forms.CheckBox
  Friend WithEvents chkHeight6 As System.Windows.Forms.CheckBox
  Friend WithEvents lblStat As System.Windows.Forms.Label
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents btnSave As System.Windows.Forms.Button
  Friend WithEvents btnRead As System.Windows.Forms.Button
End Class
