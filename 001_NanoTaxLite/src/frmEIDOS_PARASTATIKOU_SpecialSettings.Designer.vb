<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEIDOS_PARASTATIKOU_SpecialSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.chkARITHMOS = New System.Windows.Forms.CheckBox()
        Me.chkSEIRA = New System.Windows.Forms.CheckBox()
        Me.pALL = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdbtnEIDOS_start_X = New System.Windows.Forms.RadioButton()
        Me.numEIDOS_start = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rdbtnEIDOS_start_after = New System.Windows.Forms.RadioButton()
        Me.txtEIDOS_start_letter = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdbtnEIDOS_Ends_After = New System.Windows.Forms.RadioButton()
        Me.numEIDOS_Ends_After_X = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rdbtnEIDOS_Ends_With = New System.Windows.Forms.RadioButton()
        Me.txtEIDOS_Ends_With = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rdbtnARITHMOS_start_x = New System.Windows.Forms.RadioButton()
        Me.numARITHMOS_start = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rdbtnARITHMOS_start_after = New System.Windows.Forms.RadioButton()
        Me.txtARITHMOS_start_afterLetter = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdbtnARITHMOS_ends_after = New System.Windows.Forms.RadioButton()
        Me.numARITHMOS_ends_after = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rdbtnARITHMOS_ends_with = New System.Windows.Forms.RadioButton()
        Me.txtARITHMOS_ends_with = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.rdbtnSEIRA_afterArithmo = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.numEIDOS_start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEIDOS_Ends_After_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numARITHMOS_start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numARITHMOS_ends_after, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chkActive)
        Me.Panel1.Controls.Add(Me.chkARITHMOS)
        Me.Panel1.Controls.Add(Me.chkSEIRA)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 56)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(500, 22)
        Me.Label1.Text = "Ειδικές ρυθμίσεις είδους παραστατικού"
        '
        'chkActive
        '
        Me.chkActive.Location = New System.Drawing.Point(8, 28)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(150, 22)
        Me.chkActive.Text = "Ενεργή ρύθμιση"
        '
        'chkARITHMOS
        '
        Me.chkARITHMOS.Location = New System.Drawing.Point(170, 28)
        Me.chkARITHMOS.Name = "chkARITHMOS"
        Me.chkARITHMOS.Size = New System.Drawing.Size(160, 22)
        Me.chkARITHMOS.Text = "Έλεγχος αριθμού"
        '
        'chkSEIRA
        '
        Me.chkSEIRA.Location = New System.Drawing.Point(340, 28)
        Me.chkSEIRA.Name = "chkSEIRA"
        Me.chkSEIRA.Size = New System.Drawing.Size(160, 22)
        Me.chkSEIRA.Text = "Έλεγχος σειράς"
        '
        'pALL
        '
        Me.pALL.Controls.Add(Me.Label2)
        Me.pALL.Controls.Add(Me.Panel2)
        Me.pALL.Controls.Add(Me.Panel3)
        Me.pALL.Controls.Add(Me.Label7)
        Me.pALL.Controls.Add(Me.Label8)
        Me.pALL.Controls.Add(Me.Panel4)
        Me.pALL.Controls.Add(Me.Panel5)
        Me.pALL.Controls.Add(Me.Label15)
        Me.pALL.Controls.Add(Me.rdbtnSEIRA_afterArithmo)
        Me.pALL.Controls.Add(Me.Label16)
        Me.pALL.Controls.Add(Me.Label9)
        Me.pALL.Controls.Add(Me.Label10)
        Me.pALL.Controls.Add(Me.Label17)
        Me.pALL.Controls.Add(Me.Label18)
        Me.pALL.Location = New System.Drawing.Point(0, 56)
        Me.pALL.Name = "pALL"
        Me.pALL.Size = New System.Drawing.Size(520, 360)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(500, 22)
        Me.Label2.Text = "Αριθμός είδους παραστατικού"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdbtnEIDOS_start_X)
        Me.Panel2.Controls.Add(Me.numEIDOS_start)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.rdbtnEIDOS_start_after)
        Me.Panel2.Controls.Add(Me.txtEIDOS_start_letter)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Location = New System.Drawing.Point(8, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(500, 56)
        '
        'rdbtnEIDOS_start_X
        '
        Me.rdbtnEIDOS_start_X.Location = New System.Drawing.Point(0, 2)
        Me.rdbtnEIDOS_start_X.Name = "rdbtnEIDOS_start_X"
        Me.rdbtnEIDOS_start_X.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnEIDOS_start_X.Text = "Ξεκινά στη θέση"
        '
        'numEIDOS_start
        '
        Me.numEIDOS_start.Location = New System.Drawing.Point(180, 2)
        Me.numEIDOS_start.Name = "numEIDOS_start"
        Me.numEIDOS_start.Size = New System.Drawing.Size(60, 22)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(250, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 22)
        Me.Label3.Text = "(χαρακτήρας της γραμμής)"
        '
        'rdbtnEIDOS_start_after
        '
        Me.rdbtnEIDOS_start_after.Location = New System.Drawing.Point(0, 28)
        Me.rdbtnEIDOS_start_after.Name = "rdbtnEIDOS_start_after"
        Me.rdbtnEIDOS_start_after.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnEIDOS_start_after.Text = "Ξεκινά μετά το"
        '
        'txtEIDOS_start_letter
        '
        Me.txtEIDOS_start_letter.Location = New System.Drawing.Point(180, 28)
        Me.txtEIDOS_start_letter.Name = "txtEIDOS_start_letter"
        Me.txtEIDOS_start_letter.Size = New System.Drawing.Size(60, 22)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(250, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 22)
        Me.Label4.Text = "(γράμμα ή κείμενο)"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdbtnEIDOS_Ends_After)
        Me.Panel3.Controls.Add(Me.numEIDOS_Ends_After_X)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.rdbtnEIDOS_Ends_With)
        Me.Panel3.Controls.Add(Me.txtEIDOS_Ends_With)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Location = New System.Drawing.Point(8, 82)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(500, 56)
        '
        'rdbtnEIDOS_Ends_After
        '
        Me.rdbtnEIDOS_Ends_After.Location = New System.Drawing.Point(0, 2)
        Me.rdbtnEIDOS_Ends_After.Name = "rdbtnEIDOS_Ends_After"
        Me.rdbtnEIDOS_Ends_After.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnEIDOS_Ends_After.Text = "Τελειώνει μετά από"
        '
        'numEIDOS_Ends_After_X
        '
        Me.numEIDOS_Ends_After_X.Location = New System.Drawing.Point(180, 2)
        Me.numEIDOS_Ends_After_X.Name = "numEIDOS_Ends_After_X"
        Me.numEIDOS_Ends_After_X.Size = New System.Drawing.Size(60, 22)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(250, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 22)
        Me.Label5.Text = "χαρακτήρες"
        '
        'rdbtnEIDOS_Ends_With
        '
        Me.rdbtnEIDOS_Ends_With.Location = New System.Drawing.Point(0, 28)
        Me.rdbtnEIDOS_Ends_With.Name = "rdbtnEIDOS_Ends_With"
        Me.rdbtnEIDOS_Ends_With.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnEIDOS_Ends_With.Text = "Τελειώνει με"
        '
        'txtEIDOS_Ends_With
        '
        Me.txtEIDOS_Ends_With.Location = New System.Drawing.Point(180, 28)
        Me.txtEIDOS_Ends_With.Name = "txtEIDOS_Ends_With"
        Me.txtEIDOS_Ends_With.Size = New System.Drawing.Size(60, 22)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(250, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 22)
        Me.Label6.Text = "(γράμμα ή κείμενο)"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(500, 22)
        Me.Label7.Text = "Ο αριθμός είδους ορίζει το είδος του παραστατικού."
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(500, 22)
        Me.Label8.Text = "Αριθμός παραστατικού"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rdbtnARITHMOS_start_x)
        Me.Panel4.Controls.Add(Me.numARITHMOS_start)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.rdbtnARITHMOS_start_after)
        Me.Panel4.Controls.Add(Me.txtARITHMOS_start_afterLetter)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Location = New System.Drawing.Point(8, 184)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(500, 56)
        '
        'rdbtnARITHMOS_start_x
        '
        Me.rdbtnARITHMOS_start_x.Location = New System.Drawing.Point(0, 2)
        Me.rdbtnARITHMOS_start_x.Name = "rdbtnARITHMOS_start_x"
        Me.rdbtnARITHMOS_start_x.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnARITHMOS_start_x.Text = "Ξεκινά στη θέση"
        '
        'numARITHMOS_start
        '
        Me.numARITHMOS_start.Location = New System.Drawing.Point(180, 2)
        Me.numARITHMOS_start.Name = "numARITHMOS_start"
        Me.numARITHMOS_start.Size = New System.Drawing.Size(60, 22)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(250, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 22)
        Me.Label11.Text = "(χαρακτήρας της γραμμής)"
        '
        'rdbtnARITHMOS_start_after
        '
        Me.rdbtnARITHMOS_start_after.Location = New System.Drawing.Point(0, 28)
        Me.rdbtnARITHMOS_start_after.Name = "rdbtnARITHMOS_start_after"
        Me.rdbtnARITHMOS_start_after.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnARITHMOS_start_after.Text = "Ξεκινά μετά το"
        '
        'txtARITHMOS_start_afterLetter
        '
        Me.txtARITHMOS_start_afterLetter.Location = New System.Drawing.Point(180, 28)
        Me.txtARITHMOS_start_afterLetter.Name = "txtARITHMOS_start_afterLetter"
        Me.txtARITHMOS_start_afterLetter.Size = New System.Drawing.Size(60, 22)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(250, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 22)
        Me.Label12.Text = "(γράμμα ή κείμενο)"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdbtnARITHMOS_ends_after)
        Me.Panel5.Controls.Add(Me.numARITHMOS_ends_after)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.rdbtnARITHMOS_ends_with)
        Me.Panel5.Controls.Add(Me.txtARITHMOS_ends_with)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Location = New System.Drawing.Point(8, 242)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(500, 56)
        '
        'rdbtnARITHMOS_ends_after
        '
        Me.rdbtnARITHMOS_ends_after.Location = New System.Drawing.Point(0, 2)
        Me.rdbtnARITHMOS_ends_after.Name = "rdbtnARITHMOS_ends_after"
        Me.rdbtnARITHMOS_ends_after.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnARITHMOS_ends_after.Text = "Τελειώνει μετά από"
        '
        'numARITHMOS_ends_after
        '
        Me.numARITHMOS_ends_after.Location = New System.Drawing.Point(180, 2)
        Me.numARITHMOS_ends_after.Name = "numARITHMOS_ends_after"
        Me.numARITHMOS_ends_after.Size = New System.Drawing.Size(60, 22)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(250, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 22)
        Me.Label13.Text = "χαρακτήρες"
        '
        'rdbtnARITHMOS_ends_with
        '
        Me.rdbtnARITHMOS_ends_with.Location = New System.Drawing.Point(0, 28)
        Me.rdbtnARITHMOS_ends_with.Name = "rdbtnARITHMOS_ends_with"
        Me.rdbtnARITHMOS_ends_with.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnARITHMOS_ends_with.Text = "Τελειώνει με"
        '
        'txtARITHMOS_ends_with
        '
        Me.txtARITHMOS_ends_with.Location = New System.Drawing.Point(180, 28)
        Me.txtARITHMOS_ends_with.Name = "txtARITHMOS_ends_with"
        Me.txtARITHMOS_ends_with.Size = New System.Drawing.Size(60, 22)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(250, 30)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 22)
        Me.Label14.Text = "(γράμμα ή κείμενο)"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 300)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 22)
        Me.Label15.Text = "Σειρά"
        '
        'rdbtnSEIRA_afterArithmo
        '
        Me.rdbtnSEIRA_afterArithmo.Location = New System.Drawing.Point(90, 298)
        Me.rdbtnSEIRA_afterArithmo.Name = "rdbtnSEIRA_afterArithmo"
        Me.rdbtnSEIRA_afterArithmo.Size = New System.Drawing.Size(170, 22)
        Me.rdbtnSEIRA_afterArithmo.Text = "Μετά τον αριθμό"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(270, 300)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(240, 22)
        Me.Label16.Text = "(η σειρά ακολουθεί τον αριθμό)"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 324)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 22)
        Me.Label9.Text = "Θέσεις: από 0 έως 100"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(170, 324)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 22)
        Me.Label10.Text = "Κενό κείμενο: δεν ελέγχεται"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(330, 324)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 22)
        Me.Label17.Text = ""
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(420, 324)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 22)
        Me.Label18.Text = ""
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(300, 424)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(96, 26)
        Me.btnOk.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(408, 424)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 26)
        Me.btnCancel.Text = "&Cancel"
        '
        'frmEIDOS_PARASTATIKOU_SpecialSettings
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(520, 460)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pALL)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmEIDOS_PARASTATIKOU_SpecialSettings"
        Me.Text = "Είδος παραστατικού"
        CType(Me.numEIDOS_start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEIDOS_Ends_After_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numARITHMOS_start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numARITHMOS_ends_after, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkSEIRA As System.Windows.Forms.CheckBox
    Friend WithEvents chkARITHMOS As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEIDOS_Ends_With As System.Windows.Forms.TextBox
    Friend WithEvents rdbtnEIDOS_Ends_With As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numEIDOS_Ends_After_X As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdbtnEIDOS_Ends_After As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numEIDOS_start As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rdbtnSEIRA_afterArithmo As System.Windows.Forms.RadioButton
    Friend WithEvents txtARITHMOS_start_afterLetter As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rdbtnARITHMOS_start_after As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtnARITHMOS_start_x As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtARITHMOS_ends_with As System.Windows.Forms.TextBox
    Friend WithEvents rdbtnARITHMOS_ends_with As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numARITHMOS_ends_after As System.Windows.Forms.NumericUpDown
    Friend WithEvents rdbtnARITHMOS_ends_after As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents numARITHMOS_start As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtEIDOS_start_letter As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rdbtnEIDOS_start_after As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtnEIDOS_start_X As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pALL As System.Windows.Forms.Panel
    Friend WithEvents chkActive As System.Windows.Forms.CheckBox
End Class
