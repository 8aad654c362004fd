Public Class PanelTests
    Public Sub New()
        NewFilesFolder()
    End Sub

    Private Shared Function PanelOfMain(Of T As Control)(ByVal main As Main) As T
        Return AllControls(main).OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub ReturnFileNameIsSavedForTheSelectedJob()
        Dim main As New Main()
        main.Show()
        Try
            Dim panel As ctrlInputFakelosParak = PanelOfMain(Of ctrlInputFakelosParak)(main)
            panel.txtFileName.Text = " receipts.txt "
            LeaveControl(panel.txtFileName)
            main.cmbJobs.SelectedIndex = 1
            panel.txtFileName.Text = ""
            LeaveControl(panel.txtFileName)

            Assert.Equal("length_return_file", panel.txtFileName.Text)
            Dim restarted As New ConfigManager()
            Assert.Equal("receipts.txt", restarted.ReadConfig(Constants.FieldReturnFile & "1"))
            Assert.Equal("length_return_file.txt", restarted.ReadConfig(Constants.FieldReturnFile & "2"))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ReturnFileNameNotSavedIsLoggedAndShown()
        Directory.CreateDirectory(Path.Combine(FILES_FOLDER_NanoTaxLite, "config.txt"))
        Dim panel As New ctrlInputFakelosParak()
        Dim shown As String = Nothing
        WithModal("MessageBoxForm",
                  Sub(box)
                      shown = box.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Select(Function(f) f.GetValue(box)).OfType(Of String)().FirstOrDefault(Function(t) t.Contains("αρχείου επιστροφής"))
                      box.Close()
                  End Sub,
                  Sub() LeaveControl(panel.txtFileName))
        Assert.Equal(ResourceLibrary.ApplicationStrings.GetInstance().Str2477, shown)
        Assert.Contains("UnauthorizedAccessException", File.ReadAllText(xTraceFileName))
    End Sub

    <Fact>
    Public Sub ChosenFolderFillsTheInputBox()
        Dim panel As New ctrlInputFakelosParak()
        WithModal("DialogForm",
                  Sub(dlg)
                      Dim tree As TreeView = AllControls(dlg).OfType(Of TreeView)().Single()
                      tree.SelectedNode = tree.Nodes(0) ' the desktop
                      AllControls(dlg).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                  End Sub,
                  Sub() panel.btnSelectFolder.PerformClick())
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), panel.txtInput.Text)
        Assert.Equal(panel.txtInput.Text.Length, panel.txtInput.SelectionLength)
    End Sub

    <Fact>
    Public Sub DocsLinkPointsAtTheShippedHelpPage()
        ' The link hands HelpFileUrl & "#help5" to the system's opener (Mono here has none that works).
        Dim page As String = New Uri(Constants.HelpFileUrl).LocalPath
        Assert.Equal(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help.html"), page)
        Assert.Contains("id=""help5""", File.ReadAllText(page))
    End Sub
End Class
