''' <summary>
''' Shows the trace-file log entries in reverse file order by inserting each at the top, then puts
''' any non-blank clipboard text above them all.
''' </summary>
Public Class winLOG
  Private Sub Fill()
    lst.Items.Clear()
    Dim logLines() As LogLine
    LogLine.LoadFromFile(logLines, xTraceFileName)
    For Each entry As LogLine In logLines
      lst.Items.Insert(0, entry.ToString)
    Next
    If Trim(My.Computer.Clipboard.GetText) <> "" Then
      lst.Items.Insert(0, My.Computer.Clipboard.GetText)
    End If
  End Sub
  Private Sub winLOG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Call Fill()
  End Sub
End Class
