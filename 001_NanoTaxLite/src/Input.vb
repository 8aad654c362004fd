''' <summary>
''' The input settings of a channel; each kind says whether its data is text.
''' </summary>
<Serializable()> Public MustInherit Class Input
  Public Overridable Function IsTextInput() As Boolean
    Return False
  End Function
End Class
