Imports System.Net.Sockets

''' <summary>
''' The link to the fiscal signature device at the address in the configuration ("DeviceAddress",
''' host:port, this machine's port 9404 when unset). Each second it asks the device for its status
''' with a SendPacket frame; the device answers with a frame of two hex fields, its two status
''' bytes. A change of the status or of the connection is logged and raised as OnStatusChanged.
''' </summary>
Public Class FiscalDevice
    Public Const StatusRequest As Char = "S"c

    Public Shared Event OnStatusChanged(ByVal sender As Object)

    Private Shared _stat1 As New Status1(0)
    Private Shared _stat2 As New Status2(0)
    Private Shared _stat2Byte As Byte
    Private Shared _connected As Boolean
    Private Shared _timer As Timer

    Public Shared ReadOnly Property DeviceConnected() As Boolean
        Get
            Return _connected
        End Get
    End Property

    ''' <summary>
    ''' The status flag of this name, from Status1 or Status2.
    ''' </summary>
    Public Shared Function StatParameter(ByVal name As String) As Boolean
        Dim field As Reflection.FieldInfo = GetType(Status1).GetField(name)
        If field IsNot Nothing Then Return CBool(field.GetValue(_stat1))
        Return CBool(GetType(Status2).GetField(name).GetValue(_stat2))
    End Function

    Public Shared Sub ShowLogFile()
        Call New winLOG().Show()
    End Sub

    ''' <summary>
    ''' Reads the status now, then every second on the calling (window) thread.
    ''' </summary>
    Public Shared Sub Start()
        Poll()
        _timer = New Timer With {.Interval = 1000}
        AddHandler _timer.Tick, Sub() Poll()
        _timer.Start()
    End Sub

    Public Shared Sub Poll()
        Dim reply() As Byte = Nothing
        Try
            reply = AskStatus()
        Catch ex As Exception
        End Try
        Dim b1 As Byte = If(reply Is Nothing, CByte(0), reply(0))
        Dim b2 As Byte = If(reply Is Nothing, CByte(0), reply(1))
        If (reply IsNot Nothing) = _connected AndAlso b1 = _stat1.BinaryByte AndAlso b2 = _stat2Byte Then Return

        _connected = reply IsNot Nothing
        _stat1 = New Status1(b1)
        _stat2 = New Status2(b2)
        _stat2Byte = b2
        LogManager.GetInstance().AppendToLogFile(If(_connected, "Device status " & b1.ToString("X2") & " " & b2.ToString("X2"), "Device not connected"), LogFileDestination.AppLog)
        RaiseEvent OnStatusChanged(Nothing)
    End Sub

    ''' <summary>
    ''' The device's two status bytes, once its reply's frame and checksum are checked; Nothing when
    ''' the device does not answer or answers wrongly.
    ''' </summary>
    Private Shared Function AskStatus() As Byte()
        Dim address As String = LogManager.GetInstance().ConfigManager.ReadConfig("DeviceAddress")
        If address = "" Then address = "127.0.0.1:9404"
        Dim parts() As String = address.Split(":"c)

        Dim request As New SendPacket
        request.SetRequestCode(StatusRequest)
        Using client As New TcpClient()
            If Not client.ConnectAsync(parts(0), CInt(parts(1))).Wait(1000) Then Return Nothing
            client.ReceiveTimeout = 2000
            Dim stream As NetworkStream = client.GetStream()
            Dim bytes() As Byte = request.GetByteArray()
            stream.Write(bytes, 0, bytes.Length)

            ' The frame ends two checksum digits after ETX.
            Dim reply As New List(Of Byte)
            Do While reply.Count < 3 OrElse reply(reply.Count - 3) <> SendPacket.ETX
                Dim b As Integer = stream.ReadByte()
                If b < 0 Then Return Nothing
                reply.Add(CByte(b))
            Loop

            Dim fields() As String = Text.Encoding.ASCII.GetString(reply.ToArray(), 2, reply.Count - 5).Split("/"c)
            Dim check As New SendPacket
            check.SetRequestCode(reply(1))
            For Each field As String In fields.Skip(1)
                check.AddField(field)
            Next
            If fields.Length <> 3 OrElse reply(1) <> AscW(StatusRequest) OrElse Not check.GetByteArray().SequenceEqual(reply) Then Return Nothing
            Return {Convert.ToByte(fields(1), 16), Convert.ToByte(fields(2), 16)}
        End Using
    End Function
End Class
