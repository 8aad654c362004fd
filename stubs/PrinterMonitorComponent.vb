' Stand-in for the Windows-only printer-queue monitor library that PDFCapture names: the component
' that watches a printer's spool queue, and the arguments of its job-added event. Nothing calls
' them, so they hold nothing.
Public Class PrinterMonitorComponent
End Class

Public Class PrintJobEventArgs
    Inherits EventArgs
End Class
