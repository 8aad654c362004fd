Imports System.IO

''' <summary>
''' Names and addresses the panels share.
''' </summary>
Public Class Constants
    ''' <summary>
    ''' Configuration key of a job's return-file name; the job ID follows it.
    ''' </summary>
    Public Const FieldReturnFile As String = "ReturnFile_"
    Public Const DefaultOutFile As String = "out.txt"
    ''' <summary>
    ''' The help page that ships beside the program.
    ''' </summary>
    Public Shared ReadOnly HelpFileUrl As String = New Uri(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help.html")).AbsoluteUri
End Class

''' <summary>
''' Configuration keys; the job ID follows each.
''' </summary>
Public Class ConfigFields
    Public Const VirtualPrinter As String = "VirtualPrinter_"
End Class
