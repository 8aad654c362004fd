''' <summary>
''' Dialog for special printer output settings that opens with no orientation option selected and
''' reports the user's choice through DialogResult, which its OK and Cancel handlers set.
''' </summary>
Public Class frmPrinterOutSpecialSettings
    Sub New(ByVal printerName As String, paperName As String, ByVal w As Integer, ByVal h As Integer, ByVal orientation As Byte)
        InitializeComponent()
        ' Must follow InitializeComponent, which creates this button and checks it; clearing it
        ' leaves no orientation option selected when the dialog opens.
        rdbtnSameAsInput.Checked = False
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' When the form is shown with ShowDialog, assigning DialogResult closes it and makes
        ' ShowDialog return OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Assigning Cancel likewise closes a modal instance, so the caller can tell the user
        ' backed out.
        Me.DialogResult = DialogResult.Cancel
    End Sub
    Private Sub frmPrinterOutSpecialSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub cmbPageSizes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPageSizes.SelectedIndexChanged

    End Sub
    Private Sub chkForceSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkForceSize.CheckedChanged

    End Sub

    Private Sub txtWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWidth.TextChanged

    End Sub
End Class
