''' <summary>
''' A captured document waiting to be signed and printed; files2delete holds its files, the first
''' being the one that names the document.
''' </summary>
Public Class Document
    Public files2delete As New List(Of String)
End Class
