Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports System.IO
Imports System.Text

<Serializable()>
Public Class taxilite_string_method_class
    Public Start_chars As List(Of Char)
    Public End_chars As List(Of Char)
    Public Separation_chars As List(Of Char)

    Private _eidos_parastatikou_str As String
    Private _kod_nomismatos As String
    Private _afm_ekdoti_str As String
    Private _Diaxoristiko As Char
    Private _File_Full_Path As String
    ''' <summary>
    ''' Recognize_String fills this from GENIKO_PINAKA_KALYMMATWN(1) when it is Nothing.
    ''' </summary>
    Private _OrderdList As List(Of FieldType)

    Public EidosSpecial As Recognition_Text_Class.EidosParastatikouExtended


    ''' <summary>
    ''' Εδω βρισκεται ο Κωδικός του Είδους του Παραστατικού
    ''' </summary>
    Public Property eidos_parastatikou_str As String
        Get
            Return _eidos_parastatikou_str
        End Get
        Set(value As String)
            _eidos_parastatikou_str = value
        End Set
    End Property

    ''' <summary>
    ''' Εδω βρισκεται ο Κωδικός Νομισματος
    ''' </summary>
    Public Property kod_nomismatos As String
        Get
            Return _kod_nomismatos
        End Get
        Set(value As String)
            _kod_nomismatos = value
        End Set
    End Property


    ''' <summary>
    ''' Εδω βρισκεται ο ΑΦΜ του Εκδότη
    ''' </summary>
    Public Property afm_ekdoti_str As String
        Get
            Return _afm_ekdoti_str
        End Get
        Set(value As String)
            _afm_ekdoti_str = value
        End Set
    End Property


    ''' <summary>
    ''' Ο Διαχωριστικός Χαρακτήρας
    ''' </summary>
    Public Property Diaxoristiko As Char
        Get
            Return _Diaxoristiko
        End Get
        Set(value As Char)
            _Diaxoristiko = value
        End Set
    End Property

    ''' <summary>
    ''' Εδω βρισκεται η πλήρης διαδρομή του Αρχείου
    ''' </summary>
    Public Property File_Full_Path As String
        Get
            Return _File_Full_Path
        End Get
        Set(value As String)
            _File_Full_Path = value
        End Set
    End Property

    ''' <summary>
    ''' Η ταξινομημένη λίστα των πεδίων
    ''' </summary>
    Public Property OrderdList As List(Of FieldType)
        Get
            Return _OrderdList
        End Get
        Set(value As List(Of FieldType))
            _OrderdList = value
        End Set
    End Property

End Class

Public Class taxilite_string_method_Functions

    Public Function Open_taxilite_string(ByVal file_full_Path As String) As String

        ' Encoding.Default is the machine's ANSI code page, but a byte order mark in the file
        ' still decides the encoding.
        Dim file_Reader As New StreamReader(file_full_Path, Encoding.Default)
        ' Only the first line is returned, and Nothing for an empty file.
        Open_taxilite_string = file_Reader.ReadLine
        file_Reader.Close()

    End Function

    Public Function Recognize_String(ByRef input_str As String, _
                                     ByVal _taxilite_string_method_class As taxilite_string_method_class, _
                                     ByVal eidos_parastatikou_pinakas As List(Of eidos_parastatikou_class)) As Recognition_Result_Class

        Dim EidlitesRecognized As New List(Of eidos_lithth_class) 'Δημιουργώ τη Λίστα με τους αναγνωρισμένους λήπτες

        Dim onomasia_eidous_grammh As String
        Dim onomasia_eidous As String
        Dim recog_eidl_class As New Recognize_Eidos_Lithth_Class
        Dim input_Char_Array() As Char

        Dim _Eidl_Lithth_Class As New eidos_lithth_class

        'Μετατρέπω το Input_Str σε Πίνακα από Χαρακτήρες
        input_Char_Array = input_str.ToCharArray

        Dim ind_Char As Integer


        ' The default list is stored on the caller's object, so later calls with the same instance
        ' reuse it.
        If _taxilite_string_method_class.OrderdList Is Nothing Then 'Μήπως ξεχάστηκε να φορτώσει
            ' CLONE must return a List(Of FieldType), or DirectCast throws InvalidCastException.
            _taxilite_string_method_class.OrderdList = DirectCast(GENIKO_PINAKA_KALYMMATWN(1).CLONE, List(Of FieldType))
        End If

        ind_Char = 0 'Ξεκινάμε από την Αρχή του String

        While ind_Char < input_Char_Array.Length

            ' Only the first field rule in OrderdList is used to find where an entry starts, so
            ' the list must hold at least one entry. FindStart moves ind_Char past what it read.
            Dim found As Start_End_Class.FindResult = Start_End_Class.FindStart(input_Char_Array, _
                                           ind_Char, _
                                           Start_End_Class.Function_Start_end_powers.Is_Taxes_Lithth_Class, _
                                           _taxilite_string_method_class.OrderdList(0), Nothing)
            _Eidl_Lithth_Class = found.eidos_lithth_class
            Select Case found.found

                Case True
                    onomasia_eidous_grammh = EIDH_LIXEWN_Functions.Find_onomasia_parastatikou(recog_eidl_class.eidos_lithth(_Eidl_Lithth_Class, eidos_parastatikou_pinakas), eidos_parastatikou_pinakas)

                    'Έχει Βρεθεί ο Λήπτης, βρες το Είδος του
                    onomasia_eidous = EIDH_PARASTATIKWN_Functions.Find_Eidos_Lithth(eidos_parastatikou_pinakas, _Eidl_Lithth_Class.eidos_lithth)


                Case False
                    MsgBox("Δεν Βρέθηκε το Είδος του Κανόνα" & input_str)
                    Exit Select
            End Select

            'Αν Βρεθεί Λήπτης
            If _Eidl_Lithth_Class IsNot Nothing Then
                EidlitesRecognized.Add(_Eidl_Lithth_Class)
            End If

        End While

        Return New Recognition_Result_Class(EidlitesRecognized)
    End Function


End Class
