''' <summary>
''' Input subclass that always reports itself as text input through IsTextInput. Its printer-related
''' properties discard any assigned value and return constants: PrinterNameVirtual gives Nothing,
''' isTextOnlyPrinter and USE_AVERANGE give True, and HORIZONTAL_FACTOR gives 0. Code reading these
''' properties therefore sees the same values whatever was set earlier, including after a serialized
''' instance is restored.
''' </summary>
<Serializable()> Public Class EMFInput
    Inherits Input


    Private _PrinterNameVirtual As String

    Private _isTextOnlyPrinter As Boolean = True
    Private _HORIZONTAL_FACTOR As Single = 1.0
    Private _USE_AVERANGE As Boolean = True

    ''' <summary>
    ''' Zbog backcopatibilty stingova koji se ne mogu konvertovati u geometric
    ''' </summary>

    Public Property PrinterNameVirtual() As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property


    Public Property isTextOnlyPrinter() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            Return
        End Set
    End Property

    Public Property HORIZONTAL_FACTOR() As Single
        Get
            Return 0
        End Get
        Set(ByVal Value As Single)
        End Set
    End Property

    Public Property USE_AVERANGE() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Public Overrides Function IsTextInput() As Boolean
        Return True
    End Function

End Class
