' Pairs a display name with any attached object. ToString returns the name, so a list that shows
' items as text displays Name, while ItemData carries the attached value back out.
Namespace Core.BL
Public Class mLIST
    ''' <summary>
    ''' Leaves Name and ItemData as Nothing until they are set.
    ''' </summary>
    Sub New()
    End Sub
    Sub New(ByVal Name As String, ByVal oBackValue As Object)
        sName = Name
        BackValue = oBackValue
    End Sub
    Private sName As String
    Property Name() As String
        Get
            Return sName
        End Get
        Set(ByVal value As String)
            sName = value
        End Set
    End Property

    Private BackValue As Object
    Property ItemData() As Object
        Get
            Return BackValue
        End Get
        Set(ByVal value As Object)
            BackValue = value
        End Set

    End Property

    Overrides Function ToString() As String
        Return sName
    End Function

End Class
End Namespace
