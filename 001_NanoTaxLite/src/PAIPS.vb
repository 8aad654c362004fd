Public Enum NTLTABLETYPE
    ZDATA
End Enum

''' <summary>
''' The device's tables of Int16 slots, numbered from 1, each table growing to the highest slot
''' written.
''' </summary>
Public Class PAIPS
    Private ReadOnly tables As New Dictionary(Of NTLTABLETYPE, Short())

    Public Sub SetvalueInt16(ByVal table As NTLTABLETYPE, ByVal slot As Integer, ByVal value As Short)
        Dim slots As Short() = Nothing
        If Not tables.TryGetValue(table, slots) Then slots = New Short(0) {}
        If slot > slots.GetUpperBound(0) Then ReDim Preserve slots(slot)
        slots(slot) = value
        tables(table) = slots
    End Sub

    Public Function GetvalueInt16(ByVal table As NTLTABLETYPE, ByVal slot As Integer) As Short
        Dim slots As Short() = Nothing
        If tables.TryGetValue(table, slots) AndAlso slot <= slots.GetUpperBound(0) Then Return slots(slot)
        Return 0
    End Function
End Class
