Imports System.Diagnostics
Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh files folder, the device stand-in, and a hand on modal windows.
''' </summary>
Public Module Helpers
    ''' <summary>
    ''' Points the program's files folder at a new empty folder.
    ''' </summary>
    Public Function NewFilesFolder() As String
        FILES_FOLDER_NanoTaxLite = Path.Combine(Path.GetTempPath(), "ntl-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(FILES_FOLDER_NanoTaxLite)
        Return FILES_FOLDER_NanoTaxLite
    End Function

    Public Function RepoFolder() As String
        Dim dir As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(dir.FullName, "stubs"))
            dir = dir.Parent
        Loop
        Return dir.FullName
    End Function

    ''' <summary>
    ''' Starts the device stand-in from stubs/ (once its device port answers) and points the
    ''' program's configuration at it.
    ''' </summary>
    Public Function StartDevice() As Process
        StopDevice()
        LogManager.GetInstance().ConfigManager.WriteConfig("DeviceAddress", "127.0.0.1:9404")
        Dim host As Process = Process.Start(Path.Combine(RepoFolder(), "stubs", "host", "bin", "Debug", "net10.0", "NanoTaxLite"))
        For i As Integer = 1 To 100
            Try
                Using New TcpClient("127.0.0.1", 1453)
                End Using
                Return host
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("device stand-in did not start")
    End Function

    Public Sub StopDevice()
        For Each p As Process In Process.GetProcessesByName("NanoTaxLite")
            p.Kill()
            p.WaitForExit()
        Next
    End Sub

    ''' <summary>
    ''' Sends one RemoteDriver frame to the stand-in (1 sign a text, 3 Z) and returns its reply.
    ''' </summary>
    Public Function HostCommand(ByVal command As Byte, Optional ByVal text As String = Nothing) As String
        Using client As New TcpClient("127.0.0.1", 9403)
            Dim frame As New List(Of Byte) From {command}
            If text IsNot Nothing Then
                frame.AddRange(BitConverter.GetBytes(text.Length))
                frame.AddRange(System.Text.Encoding.ASCII.GetBytes(text))
            End If
            client.GetStream().Write(frame.ToArray(), 0, frame.Count)
            Dim length(3) As Byte
            client.GetStream().Read(length, 0, 4)
            Dim reply(BitConverter.ToInt32(length, 0) - 1) As Byte
            client.GetStream().Read(reply, 0, reply.Length)
            Return System.Text.Encoding.ASCII.GetString(reply)
        End Using
    End Function

    ''' <summary>
    ''' Runs show (which opens a modal window) while, from inside its message loop, handle is given
    ''' the first open window whose type is named typeName.
    ''' </summary>
    Public Sub WithModal(ByVal typeName As String, ByVal handle As Action(Of Form), ByVal show As Action)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim found As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name.StartsWith(typeName) AndAlso f.Visible)
                                   If found IsNot Nothing Then
                                       timer.Stop()
                                       handle(found)
                                   End If
                               End Sub
        timer.Start()
        Try
            show()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Every control below parent, depth first.
    ''' </summary>
    Public Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' Raises a control's LostFocus as leaving it does.
    ''' </summary>
    Public Sub LeaveControl(ByVal c As Control)
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module
