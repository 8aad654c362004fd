''' <summary>
''' A document type: its code and its name.
''' </summary>
Public Class eidos_parastatikou_class
    Public kod As String
    Public onomasia As String
End Class

Public Class EIDH_PARASTATIKWN_Functions
    ''' <summary>
    ''' The name of the document type with this code, or "".
    ''' </summary>
    Public Shared Function Find_Eidos_Lithth(ByVal pinakas As List(Of eidos_parastatikou_class), ByVal kod As String) As String
        Dim eidos As eidos_parastatikou_class = pinakas.FirstOrDefault(Function(e) e.kod = kod)
        Return If(eidos Is Nothing, "", eidos.onomasia)
    End Function
End Class

Public Class EIDH_LIXEWN_Functions
    ''' <summary>
    ''' The name of a document type of the table, or "" when it is not one of them.
    ''' </summary>
    Public Shared Function Find_onomasia_parastatikou(ByVal eidos As eidos_parastatikou_class, ByVal pinakas As List(Of eidos_parastatikou_class)) As String
        If eidos Is Nothing OrElse Not pinakas.Contains(eidos) Then Return ""
        Return eidos.onomasia
    End Function
End Class

''' <summary>
''' A document type of the tax office as the document types window lists it.
''' </summary>
Public Class parastatiko_eforia
    Inherits eidos_parastatikou_class
End Class
