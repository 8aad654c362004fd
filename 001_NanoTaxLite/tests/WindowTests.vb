Public Class WindowTests
    Public Sub New()
        NewFilesFolder()
    End Sub

    <Fact>
    Public Sub HeadingLinesAreEditedSavedAndShownAgain()
        Dim win As New winHeaders2()
        win.Show()
        Assert.Equal("ΕΠΩΝΥΜΙΑ ΕΠΙΧΕΙΡΗΣΗΣ", win.txt1.Text)
        Assert.True(win.chkWidth1.Checked)
        Assert.Equal(21, win.txt1.MaxLength)
        Assert.StartsWith("Factori", win.lblStat.Text)

        win.txt1.Text = "nano"
        win.btnCenter1.PerformClick()
        win.chkWidth1.Checked = False
        Assert.Equal(42, win.txt1.MaxLength)
        win.txt2.Text = "odos 1"
        win.chkHeight2.Checked = True
        win.txt3.Text = ""
        For Each typed As Char In "my shop 12"
            win.txt6.SelectedText = typed
        Next
        win.chkWidth6.Checked = True
        win.btnSave.PerformClick()
        win.btnCancel.PerformClick()

        Assert.Equal(New String(" "c, 19) & "NANO" & New String(" "c, 19), win.txt1.Text)
        Assert.Equal(21, win.txt6.MaxLength)

        win = New winHeaders2()
        win.Show()
        Try
            Assert.Equal("Settings loaded", win.lblStat.Text)
            Assert.Equal(New String(" "c, 19) & "NANO" & New String(" "c, 19), win.txt1.Text)
            Assert.False(win.chkWidth1.Checked)
            Assert.Equal("ODOS 1", win.txt2.Text)
            Assert.True(win.chkHeight2.Checked)
            Assert.Equal("", win.txt3.Text)
            Assert.Equal("MY SHOP 12", win.txt6.Text)
            Assert.True(win.chkWidth6.Checked)
        Finally
            win.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SavedHeadingLinesKeepEmptyRowsAsEmptySlots()
        Dim lines() As HeaderLine = {New HeaderLine("A", False, True), Nothing, New HeaderLine("C", True, False)}
        Assert.True(HeaderLine.Save(lines))
        Dim loaded() As HeaderLine = Nothing
        Assert.True(HeaderLine.Load(loaded))
        Assert.Equal({"A", "", "C"}, loaded.Select(Function(l) l.Text))
        Assert.True(loaded(0).MultipleHeight And loaded(2).MultipleWidth)

        FILES_FOLDER_NanoTaxLite = Path.Combine(FILES_FOLDER_NanoTaxLite, "missing")
        Assert.False(HeaderLine.Load(loaded))
        Assert.Equal("C", loaded(2).Text)

        ' Neither saved nor factory lines: the window opens with empty rows, and nothing throws.
        Dim factory As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HeaderLines.xml")
        File.Move(factory, factory & ".hidden")
        Dim thrown As Exception = Nothing
        Dim onThrow As Threading.ThreadExceptionEventHandler = Sub(s, e) thrown = e.Exception
        AddHandler Application.ThreadException, onThrow
        Dim win As New winHeaders2()
        Try
            win.Show()
            Assert.Null(thrown)
            Assert.Equal("Error", win.lblStat.Text)
            Assert.Equal("", win.txt1.Text)
        Finally
            RemoveHandler Application.ThreadException, onThrow
            File.Move(factory & ".hidden", factory)
            win.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DocumentTypesWindowClosesAndRecognisesTheMarkedText()
        Dim main As Main = Global.NanoTaxLite.My.MyProject.Forms.Main
        main.txtDocument.Text = ""
        Dim win As New frm_parastatika()
        win.Show()
        Assert.NotNull(win.Button_del.Image)
        win.Button_close.PerformClick()
        Assert.True(win.IsDisposed)

        ' Marked text with an entry of the 17 fields: recognised, so the window closes.
        main.txtDocument.Text = "<<123456789/987654321//173/A/7/10.00/0.00/0.00/0.00/0.00/2.40/0.00/0.00/0.00/12.40/EUR>>"
        main.txtDocument.SelectAll()
        win = New frm_parastatika()
        win.Show()
        win.DataGridView_list_parast.Rows.Add("173", Nothing, "ΑΠΟΔΕΙΞΗ")
        win.Button_cancel.PerformClick()
        Assert.True(win.IsDisposed)
        Assert.Contains("Recognised: 123456789/987654321//173/", File.ReadAllText(xTraceFileName))

        ' Marked text over 20 characters with no entry: the recognition says so and the window stays.
        main.txtDocument.Text = "a marked text with no tax entry"
        main.txtDocument.SelectAll()
        win = New frm_parastatika()
        win.Show()
        WithModal("MessageBoxForm", Sub(box) box.Close(), Sub() win.Button_close.PerformClick())
        Assert.False(win.IsDisposed)
        win.Dispose()
    End Sub

    <Fact>
    Public Sub SpecialSettingsOpenFilledAndOKHandsBackTheEdits()
        Dim settings As New Recognition_Text_Class.EidosParastatikouExtended With {
            .active_setting = True, .Check_SEIRA = True, .Arithmos_StartsWith = 4, .Arithmos_Ends_With = "-",
            .ArithmosEidous_startsWithNumber = False, .ArithmosEidous_StartsAfterletter = "T", .ArithmosEidous_Ends_After = 3}
        Dim dlg As New frmEIDOS_PARASTATIKOU_SpecialSettings(settings)
        Assert.True(dlg.chkActive.Checked)
        Assert.Equal(4D, dlg.numARITHMOS_start.Value)
        Assert.True(dlg.rdbtnEIDOS_start_after.Checked)
        Assert.Equal("T", dlg.txtEIDOS_start_letter.Text)

        Dim result As DialogResult
        WithModal(NameOf(frmEIDOS_PARASTATIKOU_SpecialSettings),
                  Sub(f)
                      dlg.txtEIDOS_start_letter.Text = "ΤΔΑ"
                      dlg.numEIDOS_start.Value = 2
                      dlg.rdbtnSEIRA_afterArithmo.Checked = True
                      dlg.btnOk.PerformClick()
                  End Sub,
                  Sub() result = dlg.ShowDialog())
        Assert.Equal(DialogResult.OK, result)

        Dim edited = dlg.GetExtendedSettings()
        Assert.Equal("ΤΔΑ", edited.ArithmosEidous_StartsAfterletter)
        Assert.Equal(2, edited.ArithmosEidous_startsWith)
        Assert.True(edited.Seira_AfterArithmos)
        Assert.Equal("-", edited.Arithmos_Ends_With)
        Assert.Equal(3, edited.ArithmosEidous_Ends_After)
        Assert.True(edited.Check_SEIRA)
    End Sub

    <Fact>
    Public Sub MainWindowKeepsTheSpecialSettingsOKHandsBack()
        Dim main As New Main()
        WithModal(NameOf(frmEIDOS_PARASTATIKOU_SpecialSettings),
                  Sub(f) CType(f, frmEIDOS_PARASTATIKOU_SpecialSettings).btnCancel.PerformClick(),
                  Sub() main.btnEidosSettings.PerformClick())
        WithModal(NameOf(frmEIDOS_PARASTATIKOU_SpecialSettings),
                  Sub(f)
                      Dim dlg = CType(f, frmEIDOS_PARASTATIKOU_SpecialSettings)
                      Assert.False(dlg.chkARITHMOS.Checked)
                      dlg.chkARITHMOS.Checked = True
                      dlg.btnOk.PerformClick()
                  End Sub,
                  Sub() main.btnEidosSettings.PerformClick())
        WithModal(NameOf(frmEIDOS_PARASTATIKOU_SpecialSettings),
                  Sub(f)
                      Dim dlg = CType(f, frmEIDOS_PARASTATIKOU_SpecialSettings)
                      Assert.True(dlg.chkARITHMOS.Checked)
                      dlg.btnCancel.PerformClick()
                  End Sub,
                  Sub() main.btnEidosSettings.PerformClick())
        main.Dispose()
    End Sub

    <Fact>
    Public Sub PaperSettingsCloseWithOKAndCancel()
        For Each button As String In {"btnOK", "btnCancel"}
            Dim dlg As New frmPrinterOutSpecialSettings("PDF", "A4", 595, 842, 0)
            Dim result As DialogResult
            WithModal(NameOf(frmPrinterOutSpecialSettings),
                      Sub(f) CType(AllControls(f).First(Function(c) c.Name = button), Button).PerformClick(),
                      Sub() result = dlg.ShowDialog())
            Assert.Equal(If(button = "btnOK", DialogResult.OK, DialogResult.Cancel), result)
        Next
    End Sub
End Class
