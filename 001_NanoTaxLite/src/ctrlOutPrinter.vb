''' <summary>
''' Handles its own Load event with an empty method that does nothing.
''' </summary>
Public Class ctrlOutPrinter

    Private Sub ctrlOutPrinter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
