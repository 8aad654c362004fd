''' <summary>
''' Declares the LPT input control class, which has no members of its own here.
''' </summary>
Public Class ctrlInputLPT

End Class
