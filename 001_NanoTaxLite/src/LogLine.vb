Imports System.IO

''' <summary>
''' One line of the trace file: "yyyy-MM-dd HH:mm:ss text".
''' </summary>
Public Class LogLine
    Private Const TimeFormat As String = "yyyy-MM-dd HH:mm:ss"

    Public Time As DateTime
    Public Text As String

    Public Sub New(ByVal time As DateTime, ByVal text As String)
        Me.Time = time
        Me.Text = Replace(Replace(text, vbCr, " "), vbLf, " ")
    End Sub

    ''' <summary>
    ''' Reads every line of the file in file order; no file gives an empty array. A line without a
    ''' time keeps its whole text.
    ''' </summary>
    Public Shared Sub LoadFromFile(ByRef lines() As LogLine, ByVal fileName As String)
        Dim entries As New List(Of LogLine)
        If File.Exists(fileName) Then
            For Each line As String In File.ReadAllLines(fileName)
                Dim time As DateTime
                If line.Length > TimeFormat.Length AndAlso DateTime.TryParseExact(line.Substring(0, TimeFormat.Length), TimeFormat, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, time) Then
                    entries.Add(New LogLine(time, line.Substring(TimeFormat.Length + 1)))
                ElseIf line <> "" Then
                    entries.Add(New LogLine(DateTime.MinValue, line))
                End If
            Next
        End If
        lines = entries.ToArray()
    End Sub

    Public Overrides Function ToString() As String
        If Time = DateTime.MinValue Then Return Text
        Return Time.ToString(TimeFormat, Globalization.CultureInfo.InvariantCulture) & " " & Text
    End Function
End Class
