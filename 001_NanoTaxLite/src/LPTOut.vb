' Describes text output to a parallel port, adding only a Byte port number to the settings it
' inherits from TextOut.
#Region "Imported Namespaces"
Imports System
#End Region

<Serializable()> Public Class LPTOut
  Inherits TextOut

#Region "Public Properties"
  ' ************************************************************************************
  Private _PortNum As Byte
  Public Property PortNum() As Byte
    Get
      Return _PortNum
    End Get
    Set(ByVal Value As Byte)
      _PortNum = Value
    End Set
  End Property
#End Region
End Class
