Public Class ctrlOutFile


    ''' <summary>
    ''' Handles the Click event of the btnSelectOutputPath control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub btnSelectOutputPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub chkSameInputOutputName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSameInputOutputName.CheckedChanged


    End Sub

    Private Sub txtFileOutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileOutput.TextChanged
        ' Text that differs from the default name, after trimming, turns both controls black.
        ' Matching the default leaves their colors unchanged.
        If Me.txtFileOutput.Text.Trim <> Constants.DefaultOutFile Then
            Me.txtFileOutput.ForeColor = Color.Black
            Me.chkSameInputOutputName.ForeColor = Color.Black
        End If



    End Sub

End Class
