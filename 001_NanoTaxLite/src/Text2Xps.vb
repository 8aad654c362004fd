Namespace Text2Xps
    ''' <summary>
    ''' Lines of text converted to graphics.
    ''' </summary>
    Public Class XPSLines
    End Class
End Namespace
