''' <summary>
''' Empty class; its public parameterless constructor performs no initialization and holds no state.
''' </summary>
Public Class ctrlOutPrinterSplitDown

    Public Sub New()
    End Sub

End Class
