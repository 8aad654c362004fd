''' <summary>
''' Edits up to six printed header rows, each with its text and double-width and double-height
''' flags, and loads and saves them through HeaderLine. On load, FillForm clears every field, calls
''' the read handler to fill the headerLines array from saved or factory settings, then copies each
''' present row into its text box and check boxes. Saving works the other way: SaveChanges rebuilds
''' the array from the form, then HeaderLine.Save writes it. The width check boxes switch a row's
''' text limit between 42 and 21 characters, and typed text is forced to upper case.
''' </summary>
Public Class winHeaders2

  ''' <summary>
  ''' Holds the rows shared by the read, fill and save steps. It starts empty, so FillForm shows
  ''' blank fields if no load succeeds.
  ''' </summary>
  Private headerLines() As HeaderLine = New HeaderLine() {}
  ''' <summary>
  ''' Legge i parametri da file e rende il form coerente
  ''' </summary>
  Private Sub FillForm()
    ' Every field is blanked first so that a row missing from the loaded array keeps no old value;
    ' a two-row array, for example, leaves rows three to six empty.
    Me.txt1.Text = ""
    Me.txt2.Text = ""
    Me.txt3.Text = ""
    Me.txt4.Text = ""
    Me.txt5.Text = ""
    Me.txt6.Text = ""
    chkWidth1.Checked = False
    chkWidth2.Checked = False
    chkWidth3.Checked = False
    chkWidth4.Checked = False
    chkWidth5.Checked = False
    chkWidth6.Checked = False
    chkHeight1.Checked = False
    chkHeight2.Checked = False
    chkHeight3.Checked = False
    chkHeight4.Checked = False
    chkHeight5.Checked = False
    chkHeight6.Checked = False

    ' Reuses the read handler to refresh headerLines. If both loads fail, the array keeps its
    ' previous contents and the status shows "Error".
    btnRead_Click(Nothing, Nothing)

    ' Each block runs only when the array is long enough. A shorter array fills only the leading
    ' rows, and entries past the sixth are ignored.
    If Me.headerLines.Length >= 1 Then
      Me.txt1.Text = Me.headerLines(0).Text
      chkWidth1.Checked = CBool(Me.headerLines(0).MultipleWidth)
      chkHeight1.Checked = CBool(Me.headerLines(0).MultipleHeight)
    End If

    If Me.headerLines.Length >= 2 Then
      Me.txt2.Text = Me.headerLines(1).Text
      chkWidth2.Checked = CBool(Me.headerLines(1).MultipleWidth)
      chkHeight2.Checked = CBool(Me.headerLines(1).MultipleHeight)
    End If

    If Me.headerLines.Length >= 3 Then
      Me.txt3.Text = Me.headerLines(2).Text
      chkWidth3.Checked = CBool(Me.headerLines(2).MultipleWidth)
      chkHeight3.Checked = CBool(Me.headerLines(2).MultipleHeight)
    End If

    If Me.headerLines.Length >= 4 Then
      Me.txt4.Text = Me.headerLines(3).Text
      chkWidth4.Checked = CBool(Me.headerLines(3).MultipleWidth)
      chkHeight4.Checked = CBool(Me.headerLines(3).MultipleHeight)
    End If

    If Me.headerLines.Length >= 5 Then
      Me.txt5.Text = Me.headerLines(4).Text
      chkWidth5.Checked = CBool(Me.headerLines(4).MultipleWidth)
      chkHeight5.Checked = CBool(Me.headerLines(4).MultipleHeight)
    End If

    If Me.headerLines.Length >= 6 Then
      Me.txt6.Text = Me.headerLines(5).Text
      chkWidth6.Checked = CBool(Me.headerLines(5).MultipleWidth)
      chkHeight6.Checked = CBool(Me.headerLines(5).MultipleHeight)
    End If
  End Sub
  ''' <summary>
  ''' Salva i parametri su file leggendoli 'custom' dal form
  ''' </summary>
  Private Sub SaveChanges()
    ' The array always has six slots. A row whose text box is empty leaves its slot Nothing, so a
    ' blank row keeps its position instead of shifting later rows up.
    ReDim Me.headerLines(5)
    If Me.txt1.Text.Length <> 0 Then
      Me.headerLines(0) = New HeaderLine(Me.txt1.Text, Me.chkWidth1.Checked, Me.chkHeight1.Checked)
    End If
    If Me.txt2.Text.Length <> 0 Then
      Me.headerLines(1) = New HeaderLine(Me.txt2.Text, Me.chkWidth2.Checked, Me.chkHeight2.Checked)
    End If
    If Me.txt3.Text.Length <> 0 Then
      Me.headerLines(2) = New HeaderLine(Me.txt3.Text, Me.chkWidth3.Checked, Me.chkHeight3.Checked)
    End If
    If Me.txt4.Text.Length <> 0 Then
      Me.headerLines(3) = New HeaderLine(Me.txt4.Text, Me.chkWidth4.Checked, Me.chkHeight4.Checked)
    End If
    If Me.txt5.Text.Length <> 0 Then
      Me.headerLines(4) = New HeaderLine(Me.txt5.Text, Me.chkWidth5.Checked, Me.chkHeight5.Checked)
    End If
    If Me.txt6.Text.Length <> 0 Then
      Me.headerLines(5) = New HeaderLine(Me.txt6.Text, Me.chkWidth6.Checked, Me.chkHeight6.Checked)
    End If
  End Sub
  Private Sub winHeaders2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    FillForm()
  End Sub
  Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
    Me.lblStat.Text = ""
    Dim loaded() As HeaderLine
    ' The plain overload is tried first. Only when it fails is the second call made with False and
    ' the current cursor, which the status names as factory settings.
    If HeaderLine.Load(loaded) Then
      Me.headerLines = loaded
      Me.lblStat.Text = "Settings loaded"
      Return
    End If

    If HeaderLine.Load(loaded, False, Me.Cursor.Current) Then
      Me.headerLines = loaded
      Me.lblStat.Text = "Factori settings loaded"
      Return
    End If
    Me.lblStat.Text = "Error"
  End Sub
  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    Me.lblStat.Text = ""

    ' The array is rebuilt from the form just before saving, so unsaved edits live only in the
    ' controls. On success the status stays blank.
    SaveChanges()
    If Not HeaderLine.Save(Me.headerLines) Then
      Me.lblStat.Text = "Error"
      Return
    End If
  End Sub
  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.Close()
    Me.Dispose()
  End Sub
  ''' <summary>
  ''' Trims the text, then pads each side with (max - length) \ 2 spaces. For "ABC" and 42 that
  ''' gives 19 spaces on each side and 41 characters in all, because integer division drops the odd
  ''' space. Text already at or over the limit comes back trimmed only.
  ''' </summary>
  Private Function CenterText(ByVal s As String, ByVal iMaxLengh As Integer) As String
    CenterText = Trim(s)
    If CenterText.Length >= iMaxLengh Then
      Return CenterText
    End If

    Dim iPrev As Integer = ((iMaxLengh - CenterText.Length) \ 2)
    Dim iNext As Integer = ((iMaxLengh - CenterText.Length) \ 2)

    For i As Integer = 0 To iPrev - 1
      CenterText = " " & CenterText
    Next i
    For i As Integer = 0 To iNext - 1
      CenterText = CenterText & " "
    Next i
  End Function

  Private Sub btnCenter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCenter1.Click

    ' Only row one has a centring button, and it uses the single-width limit of 42.
    Me.txt1.Text = CenterText(Me.txt1.Text, 42)
  End Sub

  ''' <summary>
  ''' One handler serves all twelve check boxes, but only the width boxes reach any branch, so
  ''' toggling a height box changes nothing here. Checking width six clears the other width boxes.
  ''' Each of those changes raises this handler again with that box as sender, which resets its
  ''' limit to 42.
  ''' </summary>
  Private Sub chkWidth1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWidth1.CheckedChanged, chkWidth3.CheckedChanged, chkWidth2.CheckedChanged, chkWidth4.CheckedChanged, chkWidth6.CheckedChanged, chkWidth5.CheckedChanged, chkHeight4.CheckedChanged, chkHeight3.CheckedChanged, chkHeight2.CheckedChanged, chkHeight1.CheckedChanged, chkHeight6.CheckedChanged, chkHeight5.CheckedChanged
    If sender Is Me.chkWidth6 Then
      If Me.chkWidth6.Checked = True Then
        Me.chkWidth1.Checked = False
        Me.chkWidth2.Checked = False
        Me.chkWidth3.Checked = False
        Me.chkWidth4.Checked = False
        Me.chkWidth5.Checked = False
      End If
    End If
    ' A width change affects only the sender's text box: checking halves the limit to 21, and
    ' unchecking restores 42. Other rows keep their current limits.
    If Me.chkWidth1.Checked Then
      If sender Is Me.chkWidth1 Then
        Me.txt1.MaxLength = 21
      End If
    ElseIf sender Is Me.chkWidth1 Then
      ' Back to single width: the full 42 again.
      Me.txt1.MaxLength = 42
    End If
    If Me.chkWidth2.Checked Then
      If sender Is Me.chkWidth2 Then
        Me.txt2.MaxLength = 21
      End If
    ElseIf sender Is Me.chkWidth2 Then
      Me.txt2.MaxLength = 42
    End If
    If Me.chkWidth3.Checked Then
      If sender Is Me.chkWidth3 Then
        Me.txt3.MaxLength = 21
      End If
    ElseIf sender Is Me.chkWidth3 Then
      Me.txt3.MaxLength = 42
    End If
    If Me.chkWidth4.Checked Then
      If sender Is Me.chkWidth4 Then
        Me.txt4.MaxLength = 21
      End If
    ElseIf sender Is Me.chkWidth4 Then
      Me.txt4.MaxLength = 42
    End If
    If Me.chkWidth5.Checked Then
      If sender Is Me.chkWidth5 Then
        Me.txt5.MaxLength = 21
      End If
    ElseIf sender Is Me.chkWidth5 Then
      Me.txt5.MaxLength = 42
    End If
    If Me.chkWidth6.Checked Then
      If sender Is Me.chkWidth6 Then
        Me.txt6.MaxLength = 21
      End If
    ElseIf sender Is Me.chkWidth6 Then
      Me.txt6.MaxLength = 42
    End If
    ' Runs last, so rows one to five end at 42 whatever their limits were before. Row six is left
    ' as the only double-width row.
    If sender Is Me.chkWidth6 Then
      If Me.chkWidth6.Checked = True Then
        Me.txt1.MaxLength = 42
        Me.txt2.MaxLength = 42
        Me.txt3.MaxLength = 42
        Me.txt4.MaxLength = 42
        Me.txt5.MaxLength = 42
      End If
    End If
  End Sub

  ''' <summary>
  ''' One handler upper-cases the text of whichever of the six boxes raised it. Replacing Text moves
  ''' the caret, so its position is saved first. SelectionStart is read through late binding on the
  ''' Object sender.
  ''' </summary>
  Private Sub txt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt1.TextChanged, txt2.TextChanged, txt3.TextChanged, txt4.TextChanged, txt5.TextChanged, txt6.TextChanged
    Dim caret As Integer = sender.SelectionStart
    If sender Is Me.txt1 Then
      If Me.txt1.Text.Length <> 0 Then
        Me.txt1.Text = Me.txt1.Text.ToUpper
      End If
    End If
    If sender Is Me.txt2 Then
      If Me.txt2.Text.Length <> 0 Then
        Me.txt2.Text = Me.txt2.Text.ToUpper
      End If
    End If
    If sender Is Me.txt3 Then
      If Me.txt3.Text.Length <> 0 Then
        Me.txt3.Text = Me.txt3.Text.ToUpper
      End If
    End If
    If sender Is Me.txt4 Then
      If Me.txt4.Text.Length <> 0 Then
        Me.txt4.Text = Me.txt4.Text.ToUpper
      End If
    End If
    If sender Is Me.txt5 Then
      If Me.txt5.Text.Length <> 0 Then
        Me.txt5.Text = Me.txt5.Text.ToUpper
      End If
    End If
    If sender Is Me.txt6 Then
      If Me.txt6.Text.Length <> 0 Then
        Me.txt6.Text = Me.txt6.Text.ToUpper
      End If
    End If
    ' Puts the caret back where it was; after typing "a" at position 3, it stays at 3 instead of
    ' moving to the start.
    sender.SelectionStart = caret
  End Sub
End Class
