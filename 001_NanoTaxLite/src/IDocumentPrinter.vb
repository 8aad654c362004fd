Imports NanoTaxLite.Text2Xps
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Public Interface IDocumentPrinter
    ''' <summary>
    ''' The text is passed ByRef, so an implementation may replace the caller's string.
    ''' </summary>
    Function Print(ByRef sText As String, ByVal iCopies As Integer) As Boolean

    Class Helper
        Public Sub New()
        End Sub
        Public Shared Function ConvertText2Graphics(ByRef sText As String, ByRef sXPSPath As String, ByVal t2gLines As XPSLines(), Optional ByVal defaultFont As String = "Arial", Optional ByVal defaultSize As Integer = 10) As Boolean

            ' Reports success without using any of its arguments.
            Return True
        End Function
    End Class
End Interface
