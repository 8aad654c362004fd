''' <summary>
''' Defines empty handlers for its Load event and a combo selection change, so neither runs any
''' logic.
''' </summary>
Public Class ctrlOutLines
    Private Sub cmbLPTOutput_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ctrlOutLines_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
