''' <summary>
''' Marked Serializable and ICloneable, and Clone copies every property in one step, so a property
''' added later is copied with no change to Clone.
''' </summary>
<Serializable()>
Public Class Recognition_Text_Class
    Implements ICloneable

    Public Property stathero As Boolean = True

    Public Property diaxoristiko As Char
    Public Property afm_ekdoth As Find_pos
    Public Property afm_ekdoth_str As String

    Public Property afm_paralhpth As Find_pos
    Public Property ar_kartas_ap_pelath As Find_pos

    ''' <summary>
    ''' Εδω βρισκεται το είδος του παραστατικού
    ''' </summary>
    Public Property eidos_parastatikou As Find_pos
    Public Property eidos_parastatikou_str As String

    ''' <summary>
    ''' Εδω βρισκεται ο κωδικός του νομίσματος
    ''' </summary>
    Public Property kod_nomismatos As Byte

    Public Property seira_theorhshs As Find_pos
    Public Property ariuthmos_parastatikou As Find_pos
    Public Property katharo_poso_a As Find_pos
    Public Property katharo_poso_b As Find_pos
    Public Property katharo_poso_c As Find_pos
    Public Property katharo_poso_d As Find_pos
    Public Property katharo_poso_e As Find_pos
    Public Property fpa_a As Find_pos
    Public Property fpa_b As Find_pos
    Public Property fpa_c As Find_pos
    Public Property fpa_d As Find_pos
    Public Property geniko_synolo As Find_pos
    Public Property fpacode As Find_pos
    Public Property parakrathsh As Find_pos
    Public Property sxetiko_akyrotiko As Find_pos
    ''' <summary>
    ''' MemberwiseClone copies each field as it stands, so any reference-type members end up shared
    ''' between the original and the copy.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return MemberwiseClone()
    End Function

    ''' <summary>
    ''' How the number and series of a document type are read: where the type's number and the
    ''' document number start and end, and which of them are checked.
    ''' </summary>
    <Serializable()>
    Public Class EidosParastatikouExtended
        Public Property active_setting As Boolean
        Public Property Check_ARITHMOS As Boolean
        Public Property Check_SEIRA As Boolean
        Public Property Seira_AfterArithmos As Boolean

        Public Property Arithmos_startsWithNumber As Boolean = True
        Public Property Arithmos_StartsWith As Integer
        Public Property Arithmos_StartsAfterletter As String = ""
        Public Property Arithmos_EndsWithnumber As Boolean = True
        Public Property Arithmos_Ends_After As Integer
        Public Property Arithmos_Ends_With As String = ""

        Public Property ArithmosEidous_startsWithNumber As Boolean = True
        Public Property ArithmosEidous_startsWith As Integer
        Public Property ArithmosEidous_StartsAfterletter As String = ""
        Public Property ArithmosEidous_ends_withNumber As Boolean = True
        Public Property ArithmosEidous_Ends_After As Integer
        Public Property ArithmosEidous_ends_with As String = ""
    End Class
End Class

''' <summary>
''' Where a field was found in a document's text: its line, its first column and its length.
''' </summary>
<Serializable()>
Public Class Find_pos
    Public Property Line As Integer
    Public Property Column As Integer
    Public Property Length As Integer
End Class

Public Class Recognition_Text_Class_Functions

    Public Sub Save(ByVal _Recognition_Text_Class As Recognition_Text_Class)
        Dim writeStream As IO.Stream = Nothing
        Try
            Dim saveFileDialog1 As New SaveFileDialog()

            saveFileDialog1.Filter = "Files|*.xml"
            saveFileDialog1.Title = "Save an Recognition Text Class File"
            saveFileDialog1.InitialDirectory = FILES_FOLDER_NanoTaxLite
            saveFileDialog1.ShowDialog()

            ' If the file name is not an empty string open it for saving.
            If saveFileDialog1.FileName <> "" Then

                writeStream = saveFileDialog1.OpenFile()
                If writeStream IsNot Nothing Then
                    ' The serializer type must match the one in Open, or a saved file cannot be
                    ' read back.
                    Dim ser2 As New System.Xml.Serialization.XmlSerializer(GetType(Recognition_Text_Class))
                    ser2.Serialize(writeStream, _Recognition_Text_Class)
                    writeStream.Close()
                End If

            End If
        Catch exception As ApplicationException ' On ApplicationException E
            ' Only ApplicationException is handled here; IO and serialization errors reach the
            ' caller.
            Global_Error_Handler(exception) ' Handle it.
        Finally
            ' Closing a stream that is already closed does nothing, so this second Close is
            ' harmless after a normal save.
            If writeStream IsNot Nothing Then
                writeStream.Close()
            End If
        End Try

    End Sub

    Public Function Open() As Recognition_Text_Class
        Dim myStream As IO.Stream = Nothing
        Dim Deserialized_recognition_text_class As Recognition_Text_Class = Nothing
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = FILES_FOLDER_NanoTaxLite
        openFileDialog1.Filter = "Recognition Text Class|*.xml"
        openFileDialog1.FilterIndex = 2
        ' Returns Nothing when the dialog is cancelled or an ApplicationException is handled.
        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    Dim ser As New System.Xml.Serialization.XmlSerializer(GetType(Recognition_Text_Class))
                    Deserialized_recognition_text_class = DirectCast(ser.Deserialize(myStream), Recognition_Text_Class)
                    myStream.Close()
                End If

            Catch exception As ApplicationException ' On ApplicationException E
                Global_Error_Handler(exception) ' Handle it.
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If myStream IsNot Nothing Then
                    myStream.Close()
                End If
            End Try
        End If

        Return Deserialized_recognition_text_class

    End Function

End Class
