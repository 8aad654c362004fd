Imports System.IO

''' <summary>
''' The objects a document is rendered into: a text line in its font at a device point, or an
''' image (signature, copies) kept as a stream.
''' </summary>
Public Class EMFPrinter
    Public Class my_ObjectOutput
        Public stringcanva As String = ""
        Public damageCanvas As String = ""
        Public font As New ObjectFont
        Public point As New ObjectPoint
        Public imageStream As MemoryStream
    End Class

    Public Class ObjectFont
        Public FamilyName As String = "DejaVu Sans"
        Public Size As Single = 10
    End Class

    Public Class ObjectPoint
        Public pointf As PointF
    End Class

    Public Class TextOverImage
    End Class
End Class
