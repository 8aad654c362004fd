''' <summary>
''' Output to a printer or a PDF file: the page size in points and the device capabilities the
''' rendered coordinates are in.
''' </summary>
<Serializable()> Public Class PrinterOut
  Inherits Out

  Private _CodePage As Module1.CodePage
  Public PageWidth As Double = 595
  Public PageLength As Double = 842
  Public Config_PDFDirectPrint As Boolean
  Public Config_PDFPrinterName As String = ""
  Public DevCaps_HorizRes As Integer = 4960
  Public DevCaps_VertRes As Integer = 7016
  Public DevCaps_MarginLeft As Integer
  Public DevCaps_MarginTop As Integer

  Public Overrides Property CodePage() As Module1.CodePage
    Get
      Return Me._CodePage
    End Get
    Set(ByVal Value As Module1.CodePage)
      Me._CodePage = Value
    End Set
  End Property

  Public Overrides Function IsTextOut() As Boolean
    Return False
  End Function
End Class
