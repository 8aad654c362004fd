''' <summary>
''' Finds where the entries of a text start and end.
''' </summary>
Public Class Start_End_Class

    Public Enum Function_Start_end_powers
        Is_Taxes_Lithth_Class
    End Enum

    Public Class FindResult
        Public found As Boolean
        Public eidos_lithth_class As eidos_lithth_class
    End Class

    ''' <summary>
    ''' Looks from ind for the next entry of the rule: its start text, its fields split at the rule's
    ''' character, up to its end text. Found: ind moves past the entry. Not found: ind moves to the
    ''' end of the text. An entry with another number of fields than the rule names is passed over.
    ''' end_rule, when given, ends the entry at its start text instead.
    ''' </summary>
    Public Shared Function FindStart(ByVal chars() As Char, ByRef ind As Integer, ByVal func As Function_Start_end_powers, ByVal rule As FieldType, ByVal end_rule As FieldType) As FindResult
        Dim text As New String(chars)
        Dim end_text As String = If(end_rule Is Nothing, rule.End_text, end_rule.Start_text)
        Do
            Dim first As Integer = text.IndexOf(rule.Start_text, ind, StringComparison.Ordinal)
            Dim last As Integer = If(first < 0, -1, text.IndexOf(end_text, first + rule.Start_text.Length, StringComparison.Ordinal))
            If last < 0 Then
                ind = chars.Length
                Return New FindResult()
            End If
            ind = last + end_text.Length
            Dim values() As String = text.Substring(first + rule.Start_text.Length, last - first - rule.Start_text.Length).Split(rule.Diaxoristiko)
            If values.Length = rule.Onomata.Count Then
                Dim entry As New eidos_lithth_class
                For i As Integer = 0 To values.Length - 1
                    entry.Pedia(rule.Onomata(i)) = values(i).Trim()
                Next
                Return New FindResult With {.found = True, .eidos_lithth_class = entry}
            End If
        Loop
    End Function
End Class
