''' <summary>
''' Holds one digitized map object: its object ID, layer, description, index key, and a bounding box
''' as separate min and max X and Y values. Each property reads and writes its private field
''' directly, with no checks or conversion. Strings start as empty and coordinates as 0, so an unset
''' object reads as an empty box at the origin.
''' </summary>
Public Class DigiVO
    Private pObjectid As String = ""
    Public Property objectid() As String
        Get
            Return Me.pObjectid
        End Get
        Set(ByVal Value As String)
            Me.pObjectid = Value
        End Set
    End Property
    ''' <summary>
    ''' The box values are independent, so nothing forces the max values to be at least the min
    ''' values.
    ''' </summary>
    Private pBounding_maxx As Double = 0
    Public Property bounding_maxx() As Double
        Get
            Return Me.pBounding_maxx
        End Get
        Set(ByVal Value As Double)
            Me.pBounding_maxx = Value
        End Set
    End Property

    Private pBounding_minx As Double = 0
    Public Property bounding_minx() As Double
        Get
            Return Me.pBounding_minx
        End Get
        Set(ByVal Value As Double)
            Me.pBounding_minx = Value
        End Set
    End Property

    Private pBounding_maxy As Double = 0
    Public Property bounding_maxy() As Double
        Get
            Return Me.pBounding_maxy
        End Get
        Set(ByVal Value As Double)
            Me.pBounding_maxy = Value
        End Set
    End Property

    Private pBounding_miny As Double = 0
    Public Property bounding_miny() As Double
        Get
            Return Me.pBounding_miny
        End Get
        Set(ByVal Value As Double)
            Me.pBounding_miny = Value
        End Set
    End Property

    Private pDesc As String = ""
    Public Property desc() As String
        Get
            Return Me.pDesc
        End Get
        Set(ByVal Value As String)
            Me.pDesc = Value
        End Set
    End Property

    Private pLayer As String = ""
    Public Property layer() As String
        Get
            Return Me.pLayer
        End Get
        Set(ByVal Value As String)
            Me.pLayer = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, whatever key format callers use.
    ''' </summary>
    Private pIndex_key As String = ""
    Public Property index_key() As String
        Get
            Return Me.pIndex_key
        End Get
        Set(ByVal Value As String)
            Me.pIndex_key = Value
        End Set
    End Property


End Class
