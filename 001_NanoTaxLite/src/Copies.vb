''' <summary>
''' Holds the settings for one printed copy: a copy number kept as a Byte, a descriptive text, the
''' name of the printer target as a free string, and a flag for whether the copy is signed. All four
''' are plain serializable properties that store what they are given without checking it.
''' </summary>
<Serializable()> Public Class Copies
  Public Shared Function GetCopyNo(ByRef aCopies() As Copies, ByVal CopyNumber As Byte) As Copies
    GetCopyNo = Nothing
  End Function

  ''' <summary>
  ''' Being a Byte, a copy number runs from 0 to 255, the same type GetCopyNo takes for its
  ''' CopyNumber argument.
  ''' </summary>
  Private _No As Byte
  Public Property No() As Byte
    Get
      Return Me._No
    End Get
    Set(ByVal Value As Byte)
      Me._No = Value
    End Set
  End Property
  ' ****************************************************************
  ' A desciptive Text for this one
  Private _Text As String
  Public Property Text() As String
    Get
      Return Me._Text
    End Get
    Set(ByVal Value As String)
      Me._Text = Value
    End Set
  End Property
  ' ****************************************************************
  ' The LPT Port to which to send this to!
  Private _Printer As String
  Public Property Printer() As String
    Get
      Return Me._Printer
    End Get
    Set(ByVal Value As String)
      Me._Printer = Value
    End Set
  End Property
  ' ****************************************************************
  Private _SignCopy As Boolean
  Public Property SignCopy() As Boolean
    Get
      Return Me._SignCopy
    End Get
    Set(ByVal Value As Boolean)
      Me._SignCopy = Value
    End Set
  End Property
End Class
