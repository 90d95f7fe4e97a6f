''' <summary>
''' Holds one message record as five values, each behind a read-write property that only stores and
''' returns its backing field. Nothing is validated or converted: the row index stays text rather
''' than a number, null or empty strings pass through unchanged, and the date stays at
''' DateTime.MinValue, the default for its type, until assigned.
''' </summary>
Public Class MessageInfo

    Private Rowindex As String
    Public Property MRowindex() As String
        Get
            Return Rowindex
        End Get
        Set(ByVal Value As String)
            Rowindex = Value
        End Set
    End Property

    Private dates As DateTime
    Public Property MDate() As DateTime
        Get
            Return dates
        End Get
        Set(ByVal Value As DateTime)
            dates = Value
        End Set
    End Property

    Private Name As String
    Public Property MName() As String
        Get
            Return Name
        End Get
        Set(ByVal Value As String)
            Name = Value
        End Set
    End Property

    Private Message As String
    Public Property MMessage() As String
        Get
            Return Message
        End Get
        Set(ByVal Value As String)
            Message = Value
        End Set
    End Property

    Private Fei As String
    Public Property MFei() As String
        Get
            Return Fei
        End Get
        Set(ByVal Value As String)
            Fei = Value
        End Set
    End Property
End Class
