''' <summary>
''' Implements IDocumentPrinter for file output. The constructor keeps the output file name and code
''' page, and Print returns True for any text and copy count.
''' </summary>
Public Class FILEPrinter
    Implements IDocumentPrinter
    Private _OutputFileName As String
    Private _lOnlyPAIPS As Boolean

    Private CodePage As Module1.CodePage


    Public Sub New(codepage As Module1.CodePage, sOutputFile As String)
        _OutputFileName = sOutputFile
        Me.CodePage = codepage
    End Sub

    Public Function Print(ByRef sText As String, iCopies As Integer) As Boolean Implements IDocumentPrinter.Print
        Return True
    End Function
End Class
