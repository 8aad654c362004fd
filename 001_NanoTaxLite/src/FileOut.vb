#Region "Imported Namespaces"
Imports System
#End Region

''' <summary>
''' Serializable settings for file output. It inherits TextOut, so the data is handled as text.
''' </summary>
<Serializable()> Public Class FileOut
  Inherits TextOut
  ' ************************************************************************************
  ' The Constructor
  Public Sub New()
    MyBase.New()
  End Sub

  ' ************************************************************************************

#Region "Public Properties"
  ' ************************************************************************************
  Private _FileName As String
  ''' <summary>
  ''' Stored exactly as given. No path check is made here.
  ''' </summary>
  Public Property FileName() As String
    Get
      Return Me._FileName
    End Get
    Set(ByVal Value As String)
      Me._FileName = Value
    End Set
  End Property
  ' ************************************************************************************
  ' If OnlyPAIPS is True the Program parses the data for the string
  ' 'PAIPS'.
  ' If it finds it then the program will crop out the data that leads 
  ' upto this tag - since the printer does not need this in it's Data.
  Private _OnlyPAIPS As Boolean
  Public Property OnlyPAIPS() As Boolean
    Get
      Return Me._OnlyPAIPS
    End Get
    Set(ByVal Value As Boolean)
      Me._OnlyPAIPS = Value
    End Set
  End Property
  ' ************************************************************************************
  Private _SameInOutFileName As Boolean
  Public Property SameInOutFileName() As Boolean
    Get
      Return Me._SameInOutFileName
    End Get
    Set(ByVal Value As Boolean)
      Me._SameInOutFileName = Value
    End Set
  End Property
#End Region

#Region "Implemented Functions"
  ' ********************************************************************
  ' Is this Object declared as a TextOut
  Public Overrides Function IsTextOut() As Boolean
    ' Always True for file output, so callers treat this destination as text.
    Return True
  End Function
#End Region

End Class
