''' <summary>
''' Describes a text input that is read from files, given as a folder to watch and a file name
''' pattern. Both are strings stored unchecked, and the class reports itself as text input.
''' </summary>
<Serializable()> Public Class FileIn
  Inherits Input

  ' File PAth and Name
  Private _FolderWatch As String
  Public Property FolderWatch() As String
    Get
      Return Me._FolderWatch
    End Get
    Set(ByVal Value As String)
      Me._FolderWatch = Value
    End Set
  End Property
  ' File wead should be applied to!
  Private _FilePattern As String
  Public Property FilePattern() As String
    Get
      Return Me._FilePattern
    End Get
    Set(ByVal Value As String)
      Me._FilePattern = Value
    End Set
  End Property
  Public Overrides Function IsTextInput() As Boolean
    Return True
  End Function
End Class
