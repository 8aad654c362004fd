Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' One printed heading line: its text and whether it prints double width and double height.
''' The saved lines are HeaderLines.xml in the files folder; the factory lines are HeaderLines.xml
''' beside the program.
''' </summary>
Public Class HeaderLine
  Public Text As String = ""
  Public MultipleWidth As Boolean
  Public MultipleHeight As Boolean

  Public Sub New()
  End Sub

  Public Sub New(ByVal text As String, ByVal doubleWidth As Boolean, ByVal doubleHeight As Boolean)
    Me.Text = text
    Me.MultipleWidth = doubleWidth
    Me.MultipleHeight = doubleHeight
  End Sub

  Private Shared Function FileOf(ByVal saved As Boolean) As String
    Return Path.Combine(If(saved, FILES_FOLDER_NanoTaxLite, AppDomain.CurrentDomain.BaseDirectory), "HeaderLines.xml")
  End Function

  ''' <summary>
  ''' Reads the saved lines, or the factory lines when saved is False, showing cursor's wait form
  ''' meanwhile. An empty slot comes back as an empty line. False when the file is missing or
  ''' unreadable; lines is then left as it was.
  ''' </summary>
  Public Shared Function Load(ByRef lines() As HeaderLine, Optional ByVal saved As Boolean = True, Optional ByVal cursor As Cursor = Nothing) As Boolean
    If cursor IsNot Nothing Then Cursor.Current = Cursors.WaitCursor
    Try
      Using reader As New StreamReader(FileOf(saved))
        Dim read() As HeaderLine = DirectCast(New XmlSerializer(GetType(HeaderLine())).Deserialize(reader), HeaderLine())
        lines = read.Select(Function(line) If(line, New HeaderLine())).ToArray()
      End Using
      Return True
    Catch ex As Exception
      Return False
    Finally
      If cursor IsNot Nothing Then Cursor.Current = cursor
    End Try
  End Function

  ''' <summary>
  ''' Saves the lines, empty slots (Nothing) included, over the saved lines.
  ''' </summary>
  Public Shared Function Save(ByVal lines() As HeaderLine) As Boolean
    Try
      Directory.CreateDirectory(FILES_FOLDER_NanoTaxLite)
      Using writer As New StreamWriter(FileOf(True))
        Call New XmlSerializer(GetType(HeaderLine())).Serialize(writer, lines)
      End Using
      Return True
    Catch ex As Exception
      LogManager.GetInstance().AppendToLogFile(LogManager.PrepareExceptionString(ex), LogFileDestination.AppAndErrorLog)
      Return False
    End Try
  End Function
End Class
