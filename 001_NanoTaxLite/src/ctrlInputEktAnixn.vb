''' <summary>
''' Handles events for an input control. Loading the control fills the printer list, a check box
''' turns the Windows input combo on or off, a link opens a help section, and a button looks up the
''' selected job's virtual printer and compares it with the printers installed on the machine.
''' </summary>
Public Class ctrlInputEktAnixn
    Private Sub btnAddVirtualPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      

        Try
            Dim logman As LogManager = LogManager.GetInstance()
            ' The key is the VirtualPrinter field name with the selected job's ID appended, so
            ' each job keeps its own printer setting.
            Dim strPrinter As String = logman.ConfigManager.ReadConfig(ConfigFields.VirtualPrinter & JobList.GetInstance().GetSelectedJob().JobID)
            For Each prnPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters()
                If prnPrinter = strPrinter Then
                End If
            Next

        Catch eX As SystemException
            ' A SystemException from the config read or the printer enumeration is logged to both
            ' the app and error logs, and then a message is shown.
            LogManager.GetInstance().AppendToLogFile(LogManager.PrepareExceptionString(eX), LogFileDestination.AppAndErrorLog)
            MessageBox.Show(ResourceLibrary.ApplicationStrings.GetInstance().Str2478)
        End Try
    End Sub


   
    ''' <summary>
    ''' Fills the printers combo.
    ''' </summary>
    Private Sub FillPrinters()
        Try
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Handles the Load event of the ctrlInputEktAnixn control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub ctrlInputEktAnixn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FillPrinters()

    End Sub

    Private Sub chkAllPrinters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.cmbWindowsInput.Enabled = Me.chkAllPrinters.Checked
    End Sub

    Private Sub linkAFileMethod_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAFileMethod.LinkClicked
        ' The "#help5" anchor opens the help page at that section.
        Diagnostics.Process.Start(Constants.HelpFileUrl & "#help5")
    End Sub
     

    Private Sub rdbtnAVERAGE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
