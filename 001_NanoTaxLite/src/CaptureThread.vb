' Holds an ICapture instance and a Thread together as two public fields.
Imports System.Threading
Public Class CaptureThread
    Public capture As ICapture
    Public thread As Thread

End Class
