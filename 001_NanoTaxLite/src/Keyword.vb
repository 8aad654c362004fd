''' <summary>
''' Holds one keyword entry: a text, a Left and Top position, a flag for removing the text at the
''' end, and a flag for checking it against the file name. All of these are serializable properties
''' that keep their values with no logic of their own.
''' </summary>
<Serializable()> Public Class Keyword

  ' The Text to keep
  Private _Text As String
  Public Property Text() As String
    Get
      Return Me._Text
    End Get
    Set(ByVal Value As String)
      Me._Text = Value
    End Set
  End Property
  ''' <summary>
  ''' Left and Top are signed Integers with no range check, so negative or oversized positions are
  ''' stored as given.
  ''' </summary>
  Private _Left As Integer
  Public Property Left() As Integer
    Get
      Return Me._Left
    End Get
    Set(ByVal Value As Integer)
      Me._Left = Value
    End Set
  End Property
  Private _Top As Integer
  Public Property Top() As Integer
    Get
      Return Me._Top
    End Get
    Set(ByVal Value As Integer)
      Me._Top = Value
    End Set
  End Property

  Private _RemoveTextFinall As Boolean
  Public Property RemoveTextFinall() As Boolean
    Get
      Return _RemoveTextFinall
    End Get
    Set(ByVal Value As Boolean)
      _RemoveTextFinall = Value
    End Set
  End Property

  Private _CheckOnFileName As Boolean
  Public Property CheckOnFileName() As Boolean
    Get
      Return Me._CheckOnFileName
    End Get
    Set(ByVal Value As Boolean)
      Me._CheckOnFileName = Value
    End Set
  End Property

  Public Property Send2PrinterWithoutPAIPS() As Boolean
    Get
      Return True
    End Get
    Set(ByVal Value As Boolean)
    End Set
  End Property

  Public Function HasPosiotion() As Boolean
    Return True
  End Function
End Class
