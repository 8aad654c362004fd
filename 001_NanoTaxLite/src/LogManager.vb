Imports System.IO

Public Enum LogFileDestination
    AppLog
    AppAndErrorLog
End Enum

''' <summary>
''' The program's one logger: writes LogLine entries to the trace file (and to the error log when
''' asked) and holds the configuration.
''' </summary>
Public Class LogManager
    Private Shared _instance As LogManager
    Private ReadOnly _lock As New Object

    Public ReadOnly Property ConfigManager() As ConfigManager = New ConfigManager()

    Public Shared Function GetInstance() As LogManager
        If _instance Is Nothing Then _instance = New LogManager()
        Return _instance
    End Function

    Public Sub AppendToLogFile(ByVal text As String, ByVal destination As LogFileDestination)
        Dim line As String = New LogLine(DateTime.Now, text).ToString() & Environment.NewLine
        SyncLock _lock
            Directory.CreateDirectory(FILES_FOLDER_NanoTaxLite)
            File.AppendAllText(xTraceFileName, line)
            If destination = LogFileDestination.AppAndErrorLog Then
                File.AppendAllText(Path.Combine(FILES_FOLDER_NanoTaxLite, "error.log"), line)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' One line: the exception's type, its message and where it was thrown.
    ''' </summary>
    Public Shared Function PrepareExceptionString(ByVal ex As Exception) As String
        Dim where As String = ""
        If ex.TargetSite IsNot Nothing Then where = " @ " & ex.TargetSite.DeclaringType.Name & "." & ex.TargetSite.Name
        Return ex.GetType().Name & ": " & ex.Message & where
    End Function
End Class

''' <summary>
''' Keys and values that last between runs, one "key=value" line each in config.txt in the files
''' folder.
''' </summary>
Public Class ConfigManager
    Private ReadOnly Property ConfigFile() As String
        Get
            Return Path.Combine(FILES_FOLDER_NanoTaxLite, "config.txt")
        End Get
    End Property

    Private Function ReadAll() As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        If File.Exists(ConfigFile) Then
            For Each line As String In File.ReadAllLines(ConfigFile)
                Dim pos As Integer = line.IndexOf("="c)
                If pos > 0 Then values(line.Substring(0, pos)) = line.Substring(pos + 1)
            Next
        End If
        Return values
    End Function

    ''' <summary>
    ''' The saved value, or "" when the key was never written.
    ''' </summary>
    Public Function ReadConfig(ByVal key As String) As String
        Dim value As String = ""
        ReadAll().TryGetValue(key, value)
        Return value
    End Function

    Public Sub WriteConfig(ByVal key As String, ByVal value As String)
        Dim values As Dictionary(Of String, String) = ReadAll()
        values(key) = value
        Directory.CreateDirectory(FILES_FOLDER_NanoTaxLite)
        File.WriteAllLines(ConfigFile, values.Select(Function(kv) kv.Key & "=" & kv.Value))
    End Sub
End Class
