Public Class ctrlInputFakelosParak

    Private Sub btnSelectFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFolder.Click
        Dim dlg As New FolderBrowserDialog
        dlg.Description = ResourceLibrary.ApplicationStrings.GetInstance().Str1252
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtInput.Text = dlg.SelectedPath
            Me.txtInput.SelectAll()
        End If
    End Sub

    Private Sub txtFileName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFileName.LostFocus
        ' Only a truly empty box gets the default name. Text of spaces trims to nothing and is
        ' saved as ".txt".
        If Me.txtFileName.Text = String.Empty Then Me.txtFileName.Text = "length_return_file"

        ' ".txt" is always appended: " myfile " becomes "myfile.txt", and "a.txt" becomes
        ' "a.txt.txt".
        Dim FILENAME As String = Me.txtFileName.Text.Trim & ".txt"

        Try
            Dim logman = LogManager.GetInstance()
            ' This is written on every focus loss, under a key made of the field name and the job
            ' ID.
            logman.ConfigManager.WriteConfig(Constants.FieldReturnFile & JobList.GetInstance().GetSelectedJob().JobID, FILENAME)
        Catch eX As SystemException
            LogManager.GetInstance().AppendToLogFile(LogManager.PrepareExceptionString(eX), LogFileDestination.AppAndErrorLog)
            MessageBox.Show(ResourceLibrary.ApplicationStrings.GetInstance().Str2477)
        End Try

    End Sub

End Class
