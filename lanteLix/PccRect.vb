''' <summary>
''' Holds a layer name, a bounding box as four Double coordinates, and two found flags, all as plain
''' stored values. Coordinates start at 0 and the flags at False, so an untouched box cannot be told
''' from one whose extent really is zero except through FoundLt, Foundrb or the caller's own
''' bookkeeping.
''' </summary>
Public Class PccRect
    Private FLayerName As String = ""
    ''' <summary>
    ''' Nothing here keeps Bounding_MinX at or below Bounding_MaxX, or MinY at or below MaxY; each
    ''' setter stores its value independently, so callers must keep the box consistent.
    ''' </summary>
    Private FBounding_MaxX As Double = 0
    Private FBounding_MaxY As Double = 0
    Private FBounding_MinX As Double = 0
    Private FBounding_MinY As Double = 0
    Private FFoundLT As Boolean = False
    Private FFoundRB As Boolean = False

    Public Property LayerName() As String
        Get
            Return FLayerName
        End Get
        Set(ByVal Value As String)
            FLayerName = Value
        End Set
    End Property

    Public Property Bounding_MaxX() As Double
        Get
            Return FBounding_MaxX
        End Get
        Set(ByVal Value As Double)
            FBounding_MaxX = Value
        End Set
    End Property

    Public Property Bounding_MaxY() As Double
        Get
            Return FBounding_MaxY
        End Get
        Set(ByVal Value As Double)
            FBounding_MaxY = Value
        End Set
    End Property

    Public Property Bounding_MinX() As Double
        Get
            Return FBounding_MinX
        End Get
        Set(ByVal Value As Double)
            FBounding_MinX = Value
        End Set
    End Property

    Public Property Bounding_MinY() As Double
        Get
            Return FBounding_MinY
        End Get
        Set(ByVal Value As Double)
            FBounding_MinY = Value
        End Set
    End Property

    Public Property FoundLt() As Boolean
        Get
            Return FFoundLT
        End Get
        Set(ByVal Value As Boolean)
            FFoundLT = Value
        End Set
    End Property

    Public Property Foundrb() As Boolean
        Get
            Return FFoundRB
        End Get
        Set(ByVal Value As Boolean)
            FFoundRB = Value
        End Set
    End Property
End Class
