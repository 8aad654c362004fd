''' <summary>
''' Lets the user pick an input folder and name a return file. The name is trimmed, given a ".txt"
''' ending when it lacks one, and stored in the configuration under a key tied to the selected job.
''' </summary>
Public Class ctrlInputFakelosParak

    Private Sub btnSelectFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFolder.Click
        Dim dlg As New FolderBrowserDialog
        dlg.Description = ResourceLibrary.ApplicationStrings.GetInstance().Str1252
        ' If the dialog is cancelled, the current path stays unchanged.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtInput.Text = dlg.SelectedPath
            ' Selecting the new path lets the next typing replace it in one step.
            Me.txtInput.SelectAll()
        End If
    End Sub

    Private Sub txtFileName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFileName.LostFocus
        ' An empty box, or one of spaces only, gets the default name.
        If Me.txtFileName.Text.Trim = String.Empty Then Me.txtFileName.Text = "length_return_file"

        ' ".txt" is appended unless the name has it: " myfile " becomes "myfile.txt", and "a.txt"
        ' stays "a.txt".
        Dim FILENAME As String = Me.txtFileName.Text.Trim
        If Not FILENAME.EndsWith(".txt", StringComparison.OrdinalIgnoreCase) Then FILENAME &= ".txt"

        Try
            Dim logman = LogManager.GetInstance()
            ' The key joins the return-file field with the job ID. The normalized name is the one
            ' saved, while the box keeps the user's text as typed.
            logman.ConfigManager.WriteConfig(Constants.FieldReturnFile & JobList.GetInstance().GetSelectedJob().JobID, FILENAME)
        Catch eX As SystemException
            LogManager.GetInstance().AppendToLogFile(LogManager.PrepareExceptionString(eX), LogFileDestination.AppAndErrorLog)
            MessageBox.Show(ResourceLibrary.ApplicationStrings.GetInstance().Str2477)
        End Try

    End Sub

End Class
