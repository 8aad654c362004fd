''' <summary>
''' One entry recognised in a text: its field values by field name; eidos_lithth is its document
''' type code.
''' </summary>
Public Class eidos_lithth_class
    Public Pedia As New Dictionary(Of String, String)

    Public ReadOnly Property eidos_lithth As String
        Get
            Dim value As String = ""
            Pedia.TryGetValue("eidos_parastatikou", value)
            Return value
        End Get
    End Property
End Class

''' <summary>
''' Matches a recognised entry to the document types.
''' </summary>
Public Class Recognize_Eidos_Lithth_Class
    ''' <summary>
    ''' The document type with the entry's code, or Nothing.
    ''' </summary>
    Public Function eidos_lithth(ByVal entry As eidos_lithth_class, ByVal pinakas As List(Of eidos_parastatikou_class)) As eidos_parastatikou_class
        Return pinakas.FirstOrDefault(Function(eidos) eidos.kod = entry.eidos_lithth)
    End Function
End Class

''' <summary>
''' The recognition's result: the entries recognised, in text order.
''' </summary>
Public Class Recognition_Result_Class
    Public EidlitesRecognized As List(Of eidos_lithth_class)

    Public Sub New(ByVal recognized As List(Of eidos_lithth_class))
        EidlitesRecognized = recognized
    End Sub
End Class
