Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Settings every part of the program reads: the registry key, the program's files folder and its
''' trace file.
''' </summary>
Public Module GlobalVariables

    ''' <summary>
    ''' The current user's registry; PDFPrinter finds the PDF reader through it.
    ''' </summary>
    Public regHKCU As RegistryKey = Registry.CurrentUser

    ''' <summary>
    ''' The folder the program keeps its configuration, heading lines, settings and trace in.
    ''' </summary>
    Public FILES_FOLDER_NanoTaxLite As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "NanoTaxLite")

    ''' <summary>
    ''' The program's trace file, shown by the log window.
    ''' </summary>
    Public ReadOnly Property xTraceFileName() As String
        Get
            Return Path.Combine(FILES_FOLDER_NanoTaxLite, "trace.log")
        End Get
    End Property

    ''' <summary>
    ''' Writes the error to the trace and error logs and tells the user.
    ''' </summary>
    Public Sub Global_Error_Handler(ByVal ex As Exception)
        LogManager.GetInstance().AppendToLogFile(LogManager.PrepareExceptionString(ex), LogFileDestination.AppAndErrorLog)
        MessageBox.Show(ex.Message, "NanoTaxLite", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Module
