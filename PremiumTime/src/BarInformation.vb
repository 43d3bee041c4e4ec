''' <summary>
''' Holds the data for one bar: a row label, a start time, an end time, a normal color, a hover
''' color and an integer index, each kept in a private field behind a plain read/write property.
''' </summary>
Public Class BarInformation
#Region "Member"
    Private _rowText As String
    ''' <summary>
    ''' Start and end are stored exactly as given; nothing checks that FromTime comes before ToTime,
    ''' so a reversed or zero-length span is kept unchanged.
    ''' </summary>
    Private _fromTime As DateTime
    Private _toTime As DateTime
    Private _color As Color
    Private _hoverColor As Color
    ''' <summary>
    ''' Index takes any integer; no range or uniqueness among bars is enforced here.
    ''' </summary>
    Private _index As Integer
#End Region

#Region "Properites"
    Public Property RowText() As String
        Get
            Return _rowText
        End Get
        Set(ByVal value As String)
            _rowText = value
        End Set
    End Property

    Public Property FromTime() As DateTime
        Get
            Return _fromTime
        End Get
        Set(ByVal value As DateTime)
            _fromTime = value
        End Set
    End Property

    Public Property ToTime() As DateTime
        Get
            Return _toTime
        End Get
        Set(ByVal value As DateTime)
            _toTime = value
        End Set
    End Property

    Public Property Color() As Color
        Get
            Return _color
        End Get
        Set(ByVal value As Color)
            _color = value
        End Set
    End Property

    Public Property HoverColor() As Color
        Get
            Return _hoverColor
        End Get
        Set(ByVal value As Color)
            _hoverColor = value
        End Set
    End Property

    Public Property Index() As Integer
        Get
            Return _index
        End Get
        Set(ByVal value As Integer)
            _index = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Assigns through the property setters rather than the fields, so any logic later added to a
    ''' setter also runs during construction; all six values are required.
    ''' </summary>
    Public Sub New(ByVal barRowText As String, ByVal barFromTime As DateTime, ByVal barToTime As DateTime, ByVal barColor As Color, ByVal barHoverColor As Color, ByVal barIndex As Integer)
        RowText = barRowText
        FromTime = barFromTime
        ToTime = barToTime
        Color = barColor
        HoverColor = barHoverColor
        Index = barIndex
    End Sub
End Class
