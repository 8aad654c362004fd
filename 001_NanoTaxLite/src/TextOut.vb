''' <summary>
''' Serializable, so renaming or retyping the private fields breaks previously serialized output
''' settings.
''' </summary>
<Serializable()> Public Class TextOut
    Inherits Out


    ''' <summary>
    ''' Backing store for the overridden CodePage property; as a private field of a serializable
    ''' class, it is saved and restored with each serialized instance.
    ''' </summary>
    Private _CodePage As Module1.CodePage

    Private _LinesAfterPAIPS As Integer
    Private _LinesAfterText As Integer

    Private _SpacesFromLeftPAIPS As Integer
    Private _SendFF As Boolean

    Private _CutChars As String
    ''' <summary>
    ''' Sta vraca strip-na
    ''' </summary>
    Public Overrides Property CodePage() As Module1.CodePage
        Get
            Return Me._CodePage
        End Get
        Set(ByVal Value As Module1.CodePage)
            Me._CodePage = Value
        End Set
    End Property

    Public Property LinesAfterPAIPS() As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)
        End Set
    End Property

    Public Property LinesAfterText() As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)
        End Set
    End Property


    Public Property SpacesFromLeftPAIPS() As Integer
        Get
            Return 0
        End Get
        Set(value As Integer)
        End Set
    End Property

    Public Property SendFF() As Boolean
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    Public Property CutChars() As String
        Get
            Return Nothing
        End Get
        Set(value As String)
        End Set
    End Property

    ''' <summary>
    ''' Always True for this type.
    ''' </summary>
    Public Overrides Function IsTextOut() As Boolean
        ' Overriding the base member lets code that holds only an Out reference find out, through
        ' a virtual call, that the instance is a text output.
        Return True
    End Function

End Class
