<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class winStatus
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
        Me.components = New System.ComponentModel.Container()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.DeviceIsBusy = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FatalError = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PrinterPaperEnd = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PrinterONLINE = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.UserOperationInProggress = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BatteryGood = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.FiscalUnitONLINE = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CMOS_Reset = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.OpenDay = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.SignatureInProgress = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.RecoverInProgress = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.FiscalWarning = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.MaxSignatureInADayLimitReached = New System.Windows.Forms.RadioButton()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.ZLimitReached = New System.Windows.Forms.RadioButton()
        Me.rdbtnConnected = New System.Windows.Forms.RadioButton()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnShowLog = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 8)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(236, 248)
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.DeviceIsBusy)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(230, 24)
        '
        'DeviceIsBusy
        '
        Me.DeviceIsBusy.AutoCheck = False
        Me.DeviceIsBusy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DeviceIsBusy.Name = "DeviceIsBusy"
        Me.DeviceIsBusy.Text = "DeviceIsBusy"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.FatalError)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(230, 24)
        '
        'FatalError
        '
        Me.FatalError.AutoCheck = False
        Me.FatalError.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FatalError.Name = "FatalError"
        Me.FatalError.Text = "FatalError"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PrinterPaperEnd)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 24)
        '
        'PrinterPaperEnd
        '
        Me.PrinterPaperEnd.AutoCheck = False
        Me.PrinterPaperEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrinterPaperEnd.Name = "PrinterPaperEnd"
        Me.PrinterPaperEnd.Text = "PrinterPaperEnd"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.PrinterONLINE)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(230, 24)
        '
        'PrinterONLINE
        '
        Me.PrinterONLINE.AutoCheck = False
        Me.PrinterONLINE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrinterONLINE.Name = "PrinterONLINE"
        Me.PrinterONLINE.Text = "PrinterONLINE"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.UserOperationInProggress)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(230, 24)
        '
        'UserOperationInProggress
        '
        Me.UserOperationInProggress.AutoCheck = False
        Me.UserOperationInProggress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserOperationInProggress.Name = "UserOperationInProggress"
        Me.UserOperationInProggress.Text = "UserOperationInProggress"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.BatteryGood)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(230, 24)
        '
        'BatteryGood
        '
        Me.BatteryGood.AutoCheck = False
        Me.BatteryGood.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BatteryGood.Name = "BatteryGood"
        Me.BatteryGood.Text = "BatteryGood"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.FiscalUnitONLINE)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(230, 24)
        '
        'FiscalUnitONLINE
        '
        Me.FiscalUnitONLINE.AutoCheck = False
        Me.FiscalUnitONLINE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FiscalUnitONLINE.Name = "FiscalUnitONLINE"
        Me.FiscalUnitONLINE.Text = "FiscalUnitONLINE"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.CMOS_Reset)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(230, 24)
        '
        'CMOS_Reset
        '
        Me.CMOS_Reset.AutoCheck = False
        Me.CMOS_Reset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CMOS_Reset.Name = "CMOS_Reset"
        Me.CMOS_Reset.Text = "CMOS_Reset"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel10)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel11)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel12)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel13)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel14)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel15)
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(248, 8)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(236, 248)
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.OpenDay)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(230, 24)
        '
        'OpenDay
        '
        Me.OpenDay.AutoCheck = False
        Me.OpenDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OpenDay.Name = "OpenDay"
        Me.OpenDay.Text = "OpenDay"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.SignatureInProgress)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(230, 24)
        '
        'SignatureInProgress
        '
        Me.SignatureInProgress.AutoCheck = False
        Me.SignatureInProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SignatureInProgress.Name = "SignatureInProgress"
        Me.SignatureInProgress.Text = "SignatureInProgress"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.RecoverInProgress)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(230, 24)
        '
        'RecoverInProgress
        '
        Me.RecoverInProgress.AutoCheck = False
        Me.RecoverInProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecoverInProgress.Name = "RecoverInProgress"
        Me.RecoverInProgress.Text = "RecoverInProgress"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.FiscalWarning)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(230, 24)
        '
        'FiscalWarning
        '
        Me.FiscalWarning.AutoCheck = False
        Me.FiscalWarning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FiscalWarning.Name = "FiscalWarning"
        Me.FiscalWarning.Text = "FiscalWarning"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.MaxSignatureInADayLimitReached)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(230, 24)
        '
        'MaxSignatureInADayLimitReached
        '
        Me.MaxSignatureInADayLimitReached.AutoCheck = False
        Me.MaxSignatureInADayLimitReached.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaxSignatureInADayLimitReached.Name = "MaxSignatureInADayLimitReached"
        Me.MaxSignatureInADayLimitReached.Text = "MaxSignatureInADayLimitReached"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.ZLimitReached)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(230, 24)
        '
        'ZLimitReached
        '
        Me.ZLimitReached.AutoCheck = False
        Me.ZLimitReached.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZLimitReached.Name = "ZLimitReached"
        Me.ZLimitReached.Text = "ZLimitReached"
        '
        'rdbtnConnected
        '
        Me.rdbtnConnected.AutoCheck = False
        Me.rdbtnConnected.Location = New System.Drawing.Point(8, 264)
        Me.rdbtnConnected.Name = "rdbtnConnected"
        Me.rdbtnConnected.Size = New System.Drawing.Size(230, 24)
        Me.rdbtnConnected.Text = "Connected"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(248, 264)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(112, 24)
        Me.btnRefresh.Text = "Refresh"
        '
        'btnShowLog
        '
        Me.btnShowLog.Location = New System.Drawing.Point(368, 264)
        Me.btnShowLog.Name = "btnShowLog"
        Me.btnShowLog.Size = New System.Drawing.Size(112, 24)
        Me.btnShowLog.Text = "LOG"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 24)
        '
        'winStatus
        '
        Me.ClientSize = New System.Drawing.Size(492, 296)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.rdbtnConnected)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnShowLog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "winStatus"
        Me.Text = "Status"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents DeviceIsBusy As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents FatalError As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PrinterPaperEnd As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PrinterONLINE As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents UserOperationInProggress As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents BatteryGood As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents FiscalUnitONLINE As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CMOS_Reset As System.Windows.Forms.RadioButton
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents OpenDay As System.Windows.Forms.RadioButton
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents SignatureInProgress As System.Windows.Forms.RadioButton
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents RecoverInProgress As System.Windows.Forms.RadioButton
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents FiscalWarning As System.Windows.Forms.RadioButton
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents MaxSignatureInADayLimitReached As System.Windows.Forms.RadioButton
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents ZLimitReached As System.Windows.Forms.RadioButton
    Friend WithEvents btnShowLog As System.Windows.Forms.Button
    Friend WithEvents rdbtnConnected As System.Windows.Forms.RadioButton
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
