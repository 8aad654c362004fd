''' <summary>
''' Holds no fields or logic, and constructing it with New runs no code.
''' </summary>
Public Class ctrlOutPrinterSplitUp

    Public Sub New()
    End Sub

End Class
