''' <summary>
''' What a captured EMF print job holds: its spool file and the objects rendered from it.
''' </summary>
Public Class EMFCapture
    Public Class SPLFILE
    End Class

    Public Class EMFInfo
        Public vObjects As New List(Of EMFPrinter.my_ObjectOutput)
    End Class
End Class
