' Provides a dialog whose close and cancel buttons behave the same way. When Main.Mark_code_s is
' longer than 20 characters, each button first runs recognition_text on the form and leaves it
' open if that returns True. Otherwise the form disposes itself. create_str builds a SQL condition
' fragment against dbo.parastatika_eforia for a given code.
Imports System.Data.SqlClient
Public Class frm_parastatika
    ''' <summary>
    ''' A new instance is created on each close or cancel click that passes the length check.
    ''' </summary>
    Dim _Recognition_text_function As Recognition_text_function
    Dim _List_of_parastatika_eforias As List(Of parastatiko_eforia)


    Private Function create_str(ByVal kod As String) As String
        Dim str As String

        ' Doubling single quotes keeps kod inside its SQL string literal, e.g. A'B becomes 'A''B'.
        kod = Replace(kod, "'", "''")
        ' The condition is true when no row has this sxetiko_akyrotikoy, or its kod_parast is null
        ' or converts to 0.
        str = "(isnull((select kod_parast from dbo.parastatika_eforia where sxetiko_akyrotikoy='" + kod + "'),0)=0 or convert(int,isnull((select kod_parast from dbo.parastatika_eforia where sxetiko_akyrotikoy='" + kod + "'),0))=0)"
        Return str
    End Function

    Private Sub Button_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_close.Click
        ' The check runs only for lengths of 21 characters or more.
        If Len(Main.Mark_code_s) > 20 Then
            _Recognition_text_function = New Recognition_text_function

            If _Recognition_text_function.recognition_text(Me) Then

                Exit Sub
            End If
        End If

        Me.Dispose()
    End Sub

    Private Sub Button_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_cancel.Click
        If Len(Main.Mark_code_s) > 20 Then
            _Recognition_text_function = New Recognition_text_function

            If _Recognition_text_function.recognition_text(Me) Then
                Exit Sub
            End If
        End If
        Me.Dispose()
    End Sub


    Private Sub frm_parastatika_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Whenever FormClosing fires, the dialog result is forced to OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frm_parastatika_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub DataGridView_list_parast_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

    End Sub

    Private Sub Button_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_del.Click

    End Sub

    Private Sub DataGridView_list_parast_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


    End Sub
End Class
