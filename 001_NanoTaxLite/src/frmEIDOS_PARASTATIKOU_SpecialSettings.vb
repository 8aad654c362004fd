''' <summary>
''' Dialog that shows one extended document-type recognition setting and lets the user edit it. The
''' constructor copies the incoming object into check boxes, text fields, value fields and
''' radio-button pairs through Fill. The OK and Cancel buttons only set DialogResult. After OK, the
''' caller reads the edited values back with GetExtendedSettings, which builds a new object from the
''' same controls. The panel pALL is enabled whenever any of the three check boxes is ticked.
''' </summary>
Public Class frmEIDOS_PARASTATIKOU_SpecialSettings

    Sub New(ByVal settings As Recognition_Text_Class.EidosParastatikouExtended)
   
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.Fill(settings)

    End Sub

    ''' <summary>
    ''' Each boolean flag selects one radio button of a pair, and its partner is cleared explicitly
    ''' so both buttons never show the same state.
    ''' </summary>
    Private Sub Fill(ByVal sett As Recognition_Text_Class.EidosParastatikouExtended)
        With sett

            Me.chkActive.Checked = .active_setting
            Me.chkARITHMOS.Checked = .Check_ARITHMOS
            Me.chkSEIRA.Checked = .Check_SEIRA

            Me.numARITHMOS_ends_after.Value = .Arithmos_Ends_After
            Me.txtARITHMOS_ends_with.Text = .Arithmos_Ends_With
            Me.numARITHMOS_start.Value = .Arithmos_StartsWith

            Me.txtARITHMOS_start_afterLetter.Text = .Arithmos_StartsAfterletter
            Me.numEIDOS_Ends_After_X.Value = .ArithmosEidous_Ends_After
            Me.txtEIDOS_Ends_With.Text = .ArithmosEidous_ends_with

            ' A True flag checks the "Ends_After" button rather than the "Ends_With" one.
            ' GetExtendedSettings reads the flag back from rdbtnEIDOS_Ends_After, so the round
            ' trip stays consistent.
            If .ArithmosEidous_ends_withNumber = True Then
                Me.rdbtnEIDOS_Ends_With.Checked = False
                Me.rdbtnEIDOS_Ends_After.Checked = True
            Else

                Me.rdbtnEIDOS_Ends_With.Checked = True
                Me.rdbtnEIDOS_Ends_After.Checked = False
            End If


            If .ArithmosEidous_startsWithNumber = True Then

                Me.rdbtnEIDOS_start_X.Checked = True
                Me.rdbtnEIDOS_start_after.Checked = False
            Else

                Me.rdbtnEIDOS_start_X.Checked = False
                Me.rdbtnEIDOS_start_after.Checked = True
            End If

            Me.numEIDOS_start.Value = .ArithmosEidous_startsWith
            Me.txtEIDOS_start_letter.Text = .ArithmosEidous_StartsAfterletter

            ' Only rdbtnSEIRA_afterArithmo is set here. When the flag is False, no sibling button
            ' is checked by this code.
            If .Seira_AfterArithmos = True Then

                Me.rdbtnSEIRA_afterArithmo.Checked = True
            Else

                Me.rdbtnSEIRA_afterArithmo.Checked = False
            End If


            If .Arithmos_startsWithNumber = True Then

                Me.rdbtnARITHMOS_start_x.Checked = True
                Me.rdbtnARITHMOS_start_after.Checked = False
            Else

                Me.rdbtnARITHMOS_start_x.Checked = False
                Me.rdbtnARITHMOS_start_after.Checked = True
            End If

            If .Arithmos_EndsWithnumber = True Then

                Me.rdbtnARITHMOS_ends_after.Checked = True
                Me.rdbtnARITHMOS_ends_with.Checked = False
            Else

                Me.rdbtnARITHMOS_ends_after.Checked = False
                Me.rdbtnARITHMOS_ends_with.Checked = True
            End If

        End With
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' On a form shown with ShowDialog, assigning DialogResult closes the form and returns this
        ' value to the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' One handler serves all three check boxes. Because Fill sets their Checked values during
    ''' construction, this also runs then whenever a loaded value differs from the designer default,
    ''' so pALL matches the loaded settings.
    ''' </summary>
    Private Sub chkSEIRA_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSEIRA.CheckedChanged, chkActive.CheckedChanged, chkARITHMOS.CheckedChanged
        pALL.Enabled = chkSEIRA.Checked Or chkARITHMOS.Checked Or chkActive.Checked


    End Sub

    ''' <summary>
    ''' Builds a new object on each call instead of changing the one passed to the constructor. Each
    ''' flag is read from the same radio button that Fill checks for True; for example, the ARITHMOS
    ''' ends-with-number flag comes from rdbtnARITHMOS_ends_after.
    ''' </summary>
    Public Function GetExtendedSettings() As Recognition_Text_Class.EidosParastatikouExtended
        GetExtendedSettings = New Recognition_Text_Class.EidosParastatikouExtended()
        With GetExtendedSettings
            .active_setting = Me.chkActive.Checked
            .Arithmos_Ends_After = Me.numARITHMOS_ends_after.Value
            .Arithmos_Ends_With = Me.txtARITHMOS_ends_with.Text
            .Arithmos_StartsAfterletter = Me.txtARITHMOS_start_afterLetter.Text
            .Arithmos_StartsWith = Me.numARITHMOS_start.Value
            .ArithmosEidous_Ends_After = Me.numEIDOS_Ends_After_X.Value
            .ArithmosEidous_startsWith = Me.numEIDOS_start.Value
            .ArithmosEidous_ends_withNumber = Me.rdbtnEIDOS_Ends_After.Checked
            .ArithmosEidous_ends_with = Me.txtEIDOS_Ends_With.Text
            .ArithmosEidous_StartsAfterletter = Me.txtEIDOS_start_letter.Text
            .ArithmosEidous_startsWithNumber = Me.rdbtnEIDOS_start_X.Checked
            .Arithmos_EndsWithnumber = Me.rdbtnARITHMOS_ends_after.Checked
            .Arithmos_startsWithNumber = Me.rdbtnARITHMOS_start_x.Checked
            .Seira_AfterArithmos = Me.rdbtnSEIRA_afterArithmo.Checked
            .Check_SEIRA = Me.chkSEIRA.Checked
            .Check_ARITHMOS = Me.chkARITHMOS.Checked
        End With
    End Function

    Private Sub chkActive_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
End Class
