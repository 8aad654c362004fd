''' <summary>
''' Abstract base for output targets, whose XmlInclude attributes let XmlSerializer write
''' PrinterOut, TextOut, FileOut and LPTOut where an Out is declared, each supplying IsTextOut and
''' CodePage.
''' </summary>
<Serializable(), System.Xml.Serialization.XmlInclude(GetType(PrinterOut)), System.Xml.Serialization.XmlInclude(GetType(TextOut)), System.Xml.Serialization.XmlInclude(GetType(FileOut)), System.Xml.Serialization.XmlInclude(GetType(LPTOut))> _
Public MustInherit Class Out
  Implements ICloneable

  Public MustOverride Function IsTextOut() As Boolean
  Public MustOverride Property CodePage() As Module1.CodePage

  Public Function Clone() As Object Implements System.ICloneable.Clone

  End Function
End Class
