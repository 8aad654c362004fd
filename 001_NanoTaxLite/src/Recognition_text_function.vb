''' <summary>
''' Runs the text recognition on the text marked in the main window.
''' </summary>
Public Class Recognition_text_function
    ''' <summary>
    ''' Recognises Main.Mark_code_s against the document types the window lists (code in the first
    ''' column, name in the third) and logs each entry found. True when nothing was recognised, so
    ''' the window stays open.
    ''' </summary>
    Public Function recognition_text(ByVal form As frm_parastatika) As Boolean
        Dim pinakas As New List(Of eidos_parastatikou_class)
        For Each row As DataGridViewRow In form.DataGridView_list_parast.Rows
            If Not row.IsNewRow Then pinakas.Add(New eidos_parastatikou_class With {.kod = CStr(row.Cells(0).Value), .onomasia = CStr(row.Cells(2).Value)})
        Next

        Dim result As Recognition_Result_Class = New taxilite_string_method_Functions().Recognize_String(Main.Mark_code_s, New taxilite_string_method_class, pinakas)
        For Each entry As eidos_lithth_class In result.EidlitesRecognized
            LogManager.GetInstance().AppendToLogFile("Recognised: " & String.Join("/", entry.Pedia.Values), LogFileDestination.AppLog)
        Next
        Return result.EidlitesRecognized.Count = 0
    End Function
End Class
