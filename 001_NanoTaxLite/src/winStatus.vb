''' <summary>
''' Form that mirrors the fiscal device's status flags as check marks and shows whether the device
''' is connected. It subscribes to the device's status-changed event when it loads and unsubscribes
''' when it closes. Each change, the Refresh button and the initial load all go through ShowStatus,
''' which re-reads every flag. It also offers a button that opens the device log.
''' </summary>
Public Class winStatus


    Private Sub FillStat1(ByVal stat As Status1)

    End Sub
    Private Sub FillStat2(ByVal stat As Status2)

    End Sub



    Private Sub winStatus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This matches the AddHandler in Load. Without it, the device event would keep a reference
        ' to this form and call ShowStatus after the form is closed.
        RemoveHandler NanoTaxLite.FiscalDevice.OnStatusChanged, AddressOf DeviceStatusChanged
    End Sub

    Private Sub winStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler NanoTaxLite.FiscalDevice.OnStatusChanged, AddressOf DeviceStatusChanged
        ' A missing or unreadable icon file is ignored, so the form still opens with its default
        ' icon.
        Try
            Me.Icon = New System.Drawing.Icon(My.Application.Info.DirectoryPath & "\" & "msglog.ico")
        Catch ex As Exception

        End Try
        ' The size is set before any images are added, so both lamps are scaled to 24x24. The red
        ' lamp gets index 0 and the yellow lamp index 1, in the order they are added.
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList1.Images.Add(System.Drawing.Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "lamp_red.png")))
        Me.ImageList1.Images.Add(System.Drawing.Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "lamp_yellow.png")))

        ShowStatus()

    End Sub
    Private Sub ShowStatus()
        ' NameOf passes only the member name as a string, so StatParameter looks each flag up by
        ' name. Flags are drawn from both Status1 and Status2, and each control is named after the
        ' flag it shows.
        Me.FatalError.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.FatalError))
        Me.PrinterONLINE.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.PrinterONLINE))
        Me.FiscalUnitONLINE.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.FiscalUnitONLINE))
        Me.DeviceIsBusy.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.DeviceIsBusy))
        Me.UserOperationInProggress.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.UserOperationInProggress))
        Me.SignatureInProgress.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status2.SignatureInProgress))
        Me.MaxSignatureInADayLimitReached.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status2.MaxSignatureInADayLimitReached))
        Me.PrinterPaperEnd.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.PrinterPaperEnd))
        Me.BatteryGood.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.BatteryGood))
        Me.CMOS_Reset.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status1.CMOS_Reset))
        Me.RecoverInProgress.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status2.RecoverInProgress))
        Me.FiscalWarning.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status2.FiscalWarning))
        Me.ZLimitReached.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status2.ZLimitReached))
        Me.OpenDay.Checked = NanoTaxLite.FiscalDevice.StatParameter(NameOf(Status2.OpenDay))
        Me.rdbtnConnected.Checked = NanoTaxLite.FiscalDevice.DeviceConnected
    End Sub
#Region "Status Changed Callback"
    ''' <summary>
    ''' The sender is not used; every flag is read again, so one change refreshes the whole display.
    ''' </summary>
    Private Sub DeviceStatusChanged(ByVal sender As Object)

        ShowStatus()
    End Sub
#End Region
    Private Sub btnShowLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowLog.Click
        NanoTaxLite.FiscalDevice.ShowLogFile()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ShowStatus()
    End Sub

    Private Sub BatteryGood_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Flips the sender's Checked state through late binding, so this works for any control
        ' that has a Checked property.
        sender.Checked = Not sender.Checked
    End Sub

    Private Sub RadioButton3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.Checked = Not sender.Checked
    End Sub

    Private Sub BatteryGood_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        sender.Checked = Not sender.Checked
    End Sub
    Private Sub ChangeCheckedStatus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.Checked = Not sender.Checked
    End Sub


    Private Sub CMOS_Reset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ImageList1.Images.Add(System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "\" & "lamp_red.png"))
    End Sub


End Class
