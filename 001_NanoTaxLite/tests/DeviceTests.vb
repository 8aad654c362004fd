' Tests FiscalDevice against a device reached over TCP, the windows that show its status, the
' frame checksum, the status bit decoding and the log window. FiscalDevice keeps its connection
' and status bytes in shared fields, and each test calls Poll itself instead of waiting for the
' timer, so the asserts read the state at once.
Imports System.Net
Imports System.Net.Sockets

Public Class DeviceTests
    Implements IDisposable

    Public Sub New()
        NewFilesFolder()
    End Sub

    ''' <summary>
    ''' Polls once more after StopDevice so FiscalDevice's shared status is read again rather than
    ''' carried into the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        StopDevice()
        FiscalDevice.Poll()
    End Sub

    <Fact>
    Public Sub MainWindowStartsAndConnectsToTheDevice()
        StartDevice()
        Dim main As New Main()
        main.Show()
        Try
            Assert.True(FiscalDevice.DeviceConnected)
            Assert.True(FiscalDevice.StatParameter("FiscalUnitONLINE"))
            Assert.Equal(2, main.cmbJobs.Items.Count)
            Assert.Same(main.cmbJobs.SelectedItem, JobList.GetInstance().GetSelectedJob())
            Dim lines() As LogLine = Nothing
            LogLine.LoadFromFile(lines, xTraceFileName)
            ' Matches the line Poll logs on a change: both status bytes as two hex digits each.
            Assert.Contains(lines, Function(l) l.Text = "Device status 0B " & If(FiscalDevice.StatParameter("OpenDay"), "80", "00"))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StatusWindowFollowsTheDevice()
        StartDevice()
        HostCommand(3)
        FiscalDevice.Poll()
        Assert.True(FiscalDevice.DeviceConnected)
        Dim win As New winStatus()
        win.Show()
        Try
            Assert.True(win.rdbtnConnected.Checked)
            Assert.True(win.PrinterONLINE.Checked)
            Assert.False(win.OpenDay.Checked)

            Assert.Matches("^[0-9A-F]{40}$", HostCommand(1, "RECEIPT"))
            FiscalDevice.Poll()
            Assert.True(win.OpenDay.Checked)

            StopDevice()
            ' The window still shows connected here; the lost connection appears only after the
            ' next Poll, which raises OnStatusChanged only when the status or connection changes.
            win.btnRefresh.PerformClick()
            Assert.True(win.rdbtnConnected.Checked)
            FiscalDevice.Poll()
            Assert.False(win.rdbtnConnected.Checked)
            Assert.False(win.OpenDay.Checked)

            win.btnShowLog.PerformClick()
            Dim log As winLOG = Application.OpenForms.OfType(Of winLOG)().Single()
            log.Close()
        Finally
            win.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AWrongChecksumIsNoDevice()
        ' Port 0 lets the system pick a free port, which is then written as DeviceAddress for
        ' AskStatus to connect to.
        Dim device As New TcpListener(IPAddress.Loopback, 0)
        device.Start()
        LogManager.GetInstance().ConfigManager.WriteConfig("DeviceAddress", "127.0.0.1:" & CType(device.LocalEndpoint, IPEndPoint).Port)
        Dim answer = Threading.Tasks.Task.Run(Sub()
                                                   Using client As TcpClient = device.AcceptTcpClient()
                                                       client.GetStream().Read(New Byte(15) {}, 0, 16)
                                                       ' The frame's shape is right but its checksum is
                                                       ' not: STX 2 + S 83 + / 47 + 0 48 + B 66 + / 47 + 8
                                                       ' 56 + 0 48 + ETX 3 = 400 ends in "00". AskStatus's
                                                       ' rebuilt frame differs, so it returns Nothing and
                                                       ' Poll records no device.
                                                       Dim reply() As Byte = System.Text.Encoding.ASCII.GetBytes(ChrW(2) & "S/0B/80" & ChrW(3) & "01")
                                                       client.GetStream().Write(reply, 0, reply.Length)
                                                   End Using
                                               End Sub)
        FiscalDevice.Poll()
        answer.Wait()
        device.Stop()
        Assert.False(FiscalDevice.DeviceConnected)
    End Sub

    <Fact>
    Public Sub FramesEndWithTheLastTwoDigitsOfTheirByteSum()
        Dim packet As New SendPacket()
        packet.SetRequestCode("S"c)
        packet.AddField("0B")
        ' The expected bytes show the number written as "5".
        packet.AddField(-5)
        ' STX 2 + S 83 + / 47 + 0 48 + B 66 + / 47 + 5 53 + ETX 3 = 349
        Assert.Equal(New Byte() {2, 83, 47, 48, 66, 47, 53, 3, AscW("4"c), AscW("9"c)}, packet.GetByteArray())
    End Sub

    <Fact>
    Public Sub StatusBitsAreReadFromTheTopBitDown()
        Dim s1 As New Status1(&B10001001)
        Assert.True(s1.DeviceIsBusy)
        Assert.True(s1.PrinterONLINE)
        Assert.True(s1.BatteryGood)
        Assert.False(s1.FatalError Or s1.PrinterPaperEnd Or s1.CMOS_Reset Or s1.UserOperationInProggress Or s1.FiscalUnitONLINE)
        ' Poll compares this byte with the new reply to skip unchanged reads.
        Assert.Equal(CByte(&B10001001), s1.BinaryByte)

        Dim s2 As New Status2(&B10011100)
        Assert.True(s2.OpenDay And s2.FiscalWarning And s2.MaxSignatureInADayLimitReached And s2.ZLimitReached)
        Assert.False(s2.SignatureInProgress Or s2.RecoverInProgress)
    End Sub

    <Fact>
    Public Sub LogWindowListsTheTraceNewestFirst()
        LogManager.GetInstance().AppendToLogFile("first", LogFileDestination.AppLog)
        ' LogLine turns CR and LF each into a space, so this entry ends "second  line" with two
        ' spaces.
        LogManager.GetInstance().AppendToLogFile("second" & vbCrLf & "line", LogFileDestination.AppAndErrorLog)
        My.Computer.Clipboard.SetText("on the clipboard")
        Dim win As New winLOG()
        win.Show()
        Try
            ' The clipboard text comes first, ahead of the trace lines.
            Assert.Equal("on the clipboard", win.lst.Items(0))
            Assert.EndsWith(" second  line", CStr(win.lst.Items(1)))
            Assert.EndsWith(" first", CStr(win.lst.Items(2)))
            Assert.Contains("second", File.ReadAllText(Path.Combine(FILES_FOLDER_NanoTaxLite, "error.log")))
        Finally
            win.Close()
        End Try
    End Sub
End Class
