''' <summary>
''' One job's path from capture to output; DocumentPrinter holds where its documents are printed.
''' </summary>
Public Class Channel
    Public DocumentPrinter As New DocumentPrinter
End Class

Public Class DocumentPrinter
    Public PrinterOut As New PrinterOut
End Class
