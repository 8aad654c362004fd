Namespace ResourceLibrary
    ''' <summary>
    ''' The texts the panels show.
    ''' </summary>
    Public Class ApplicationStrings
        Private Shared _instance As ApplicationStrings

        ''' <summary>
        ''' Builds the one instance on the first call and hands that same instance back on every
        ''' later call; its Greek prompt and error texts are fixed when it is built and are
        ''' read-only.
        ''' </summary>
        Public Shared Function GetInstance() As ApplicationStrings
            If _instance Is Nothing Then _instance = New ApplicationStrings()
            Return _instance
        End Function

        Public ReadOnly Property Str1252() As String = "Επιλέξτε τον κατάλογο του αρχείου επιστροφής"
        Public ReadOnly Property Str2477() As String = "Το όνομα του αρχείου επιστροφής δεν αποθηκεύτηκε."
        Public ReadOnly Property Str2478() As String = "Ο εικονικός εκτυπωτής δεν διαβάστηκε."
    End Class
End Namespace
