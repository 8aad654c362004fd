' Describes text input read from a parallel port. It holds a port number as a Byte and a read
' delay as an Integer, checks neither value, and reports itself as text input.
#Region "Imported Namespaces"
Imports System
#End Region

<Serializable()> Public Class LPTIn
  Inherits Input

  ' ************************************************************************************
  Private _Port As Byte
  Public Property Port() As Byte
    Get
      Return Me._Port
    End Get
    Set(ByVal Value As Byte)
      Me._Port = Value
    End Set
  End Property
  Private _ReadDelay As Integer
  Public Property ReadDelay() As Integer
    Get
      Return Me._ReadDelay
    End Get
    Set(ByVal Value As Integer)
      Me._ReadDelay = Value
    End Set
  End Property

  Public Overrides Function IsTextInput() As Boolean
    Return True
  End Function
End Class
