''' <summary>
''' A field rule of a taxilite string: the text an entry starts and ends with, the character
''' between its fields, and the names of the fields in order (Recognition_Text_Class's names).
''' </summary>
<Serializable()>
Public Class FieldType
    Public Start_text As String = "<<"
    Public End_text As String = ">>"
    Public Diaxoristiko As Char = "/"c
    Public Onomata As New List(Of String)
End Class

''' <summary>
''' A list of field rules that copies itself, so a caller can change its copy freely.
''' </summary>
Public Class FieldTypeList
    Inherits List(Of FieldType)

    Public Function CLONE() As Object
        Return New List(Of FieldType)(Me)
    End Function
End Class

Public Module FieldTypes
    ''' <summary>
    ''' The field rules of each recognition method; 1 is the taxilite string: one entry with the 17
    ''' tax fields in the device's order.
    ''' </summary>
    Public ReadOnly GENIKO_PINAKA_KALYMMATWN As New Dictionary(Of Integer, FieldTypeList) From {
        {1, New FieldTypeList From {New FieldType With {.Onomata = New List(Of String) From {
            "afm_ekdoth", "afm_paralhpth", "ar_kartas_ap_pelath", "eidos_parastatikou", "seira_theorhshs", "ariuthmos_parastatikou",
            "katharo_poso_a", "katharo_poso_b", "katharo_poso_c", "katharo_poso_d", "katharo_poso_e",
            "fpa_a", "fpa_b", "fpa_c", "fpa_d", "geniko_synolo", "kod_nomismatos"}}}}}
End Module
