<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_parastatika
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_parastatika))
        Me.DataGridView_list_parast = New System.Windows.Forms.DataGridView()
        Me.Button_close = New System.Windows.Forms.Button()
        Me.Button_del = New System.Windows.Forms.Button()
        Me.Button_cancel = New System.Windows.Forms.Button()
        Me.Column_kod_parast = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBtn = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column_lektiko_parast = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_lektiko_akyrotikoy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_sxetiko_akyrotikoy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column_SEIRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView_list_parast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView_list_parast
        '
        Me.DataGridView_list_parast.AllowUserToDeleteRows = False
        Me.DataGridView_list_parast.ColumnHeadersHeight = 40
        Me.DataGridView_list_parast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column_kod_parast, Me.colBtn, Me.Column_lektiko_parast, Me.Column_lektiko_akyrotikoy, Me.Column_sxetiko_akyrotikoy, Me.Column_SEIRA})
        Me.DataGridView_list_parast.Location = New System.Drawing.Point(31, 12)
        Me.DataGridView_list_parast.Name = "DataGridView_list_parast"
        Me.DataGridView_list_parast.Size = New System.Drawing.Size(902, 308)
        Me.DataGridView_list_parast.TabIndex = 6
        '
        'Button_close
        '
        Me.Button_close.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button_close.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Button_close.Location = New System.Drawing.Point(31, 326)
        Me.Button_close.Name = "Button_close"
        Me.Button_close.Size = New System.Drawing.Size(178, 42)
        Me.Button_close.TabIndex = 11
        Me.Button_close.Text = "(&L)Κλείσιμο"
        Me.Button_close.UseVisualStyleBackColor = False
        '
        'Button_del
        '
        Me.Button_del.BackColor = System.Drawing.Color.PaleVioletRed
        Me.Button_del.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Button_del.Image = Global.NanoTaxLite.My.Resources.Resources.bakaki_del_2_copy
        Me.Button_del.Location = New System.Drawing.Point(515, 326)
        Me.Button_del.Name = "Button_del"
        Me.Button_del.Size = New System.Drawing.Size(178, 42)
        Me.Button_del.TabIndex = 10
        Me.Button_del.Text = "(&D)Διαγραφή"
        Me.Button_del.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_del.UseVisualStyleBackColor = False
        '
        'Button_cancel
        '
        Me.Button_cancel.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Button_cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Button_cancel.Location = New System.Drawing.Point(255, 326)
        Me.Button_cancel.Name = "Button_cancel"
        Me.Button_cancel.Size = New System.Drawing.Size(178, 42)
        Me.Button_cancel.TabIndex = 12
        Me.Button_cancel.Text = "(&F)Άκυρο"
        Me.Button_cancel.UseVisualStyleBackColor = False
        '
        'Column_kod_parast
        '
        Me.Column_kod_parast.HeaderText = "Κωδικός παραστατικού"
        Me.Column_kod_parast.Name = "Column_kod_parast"
        Me.Column_kod_parast.ReadOnly = True
        Me.Column_kod_parast.Width = 200
        '
        'colBtn
        '
        Me.colBtn.HeaderText = "Εμφάν. συστατικών ΠΑΡ/κου"
        Me.colBtn.Name = "colBtn"
        Me.colBtn.Width = 265
        '
        'Column_lektiko_parast
        '
        Me.Column_lektiko_parast.HeaderText = "Λεκτικό παραστατικού"
        Me.Column_lektiko_parast.Name = "Column_lektiko_parast"
        Me.Column_lektiko_parast.ReadOnly = True
        Me.Column_lektiko_parast.Width = 200
        '
        'Column_lektiko_akyrotikoy
        '
        Me.Column_lektiko_akyrotikoy.HeaderText = "Λεκτικό ακυρωτικού"
        Me.Column_lektiko_akyrotikoy.Name = "Column_lektiko_akyrotikoy"
        Me.Column_lektiko_akyrotikoy.ReadOnly = True
        Me.Column_lektiko_akyrotikoy.Width = 200
        '
        'Column_sxetiko_akyrotikoy
        '
        Me.Column_sxetiko_akyrotikoy.HeaderText = "Σχετ. με ΠΑΡ/κο"
        Me.Column_sxetiko_akyrotikoy.Name = "Column_sxetiko_akyrotikoy"
        Me.Column_sxetiko_akyrotikoy.ReadOnly = True
        '
        'Column_SEIRA
        '
        Me.Column_SEIRA.HeaderText = "Σειρά εμφ. στις εκτυπώσεις"
        Me.Column_SEIRA.Name = "Column_SEIRA"
        '
        'frm_parastatika
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 380)
        Me.Controls.Add(Me.Button_cancel)
        Me.Controls.Add(Me.Button_close)
        Me.Controls.Add(Me.Button_del)
        Me.Controls.Add(Me.DataGridView_list_parast)
        Me.Name = "frm_parastatika"
        Me.Text = "Παραστατικά εφαρμογής"
        CType(Me.DataGridView_list_parast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView_list_parast As System.Windows.Forms.DataGridView
    Friend WithEvents Button_close As System.Windows.Forms.Button
    Friend WithEvents Button_del As System.Windows.Forms.Button
    Friend WithEvents Button_cancel As System.Windows.Forms.Button
    Friend WithEvents Column_kod_parast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBtn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column_lektiko_parast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_lektiko_akyrotikoy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_sxetiko_akyrotikoy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column_SEIRA As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
