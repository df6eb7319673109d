Imports LannezaDrawP
''' <summary>
''' Sorts permit locations. The key is index_key, or failing that a key derived from label.
''' CompareTo reverses the usual order, so List.Sort gives descending order.
''' </summary>
Public Class licLocateVO
    Implements IComparable(Of licLocateVO)
    '排序
    Private FIndex_key As String = ""
    ''' <summary>
    ''' CompareTo uses this value unchanged whenever it is non-empty and then ignores label; it must
    ''' not be set to Nothing, because CompareTo reads its Length.
    ''' </summary>
    Public Property index_key() As String
        Get
            Return Me.FIndex_key
        End Get
        Set(ByVal Value As String)
            Me.FIndex_key = Value
        End Set
    End Property
    ''' <summary>
    ''' CompareTo reads this only when index_key is empty. There, 建, 雜, 使 and 拆 are turned into
    ''' digits and every other character is kept, so a label containing other text still sorts, just
    ''' by that text.
    ''' </summary>
    Private FLabel As String = ""
    Public Property label() As String
        Get
            Return Me.FLabel
        End Get
        Set(ByVal Value As String)
            Me.FLabel = Value
        End Set
    End Property

    ''' <summary>
    ''' center_X, center_Y, inList, Dwg, Jpg and landNum take no part in CompareTo, so two entries
    ''' with the same key compare as equal wherever they lie.
    ''' </summary>
    Private FCenter_X As Double = 0
    Public Property center_X() As Double
        Get
            Return Me.FCenter_X
        End Get
        Set(ByVal Value As Double)
            Me.FCenter_X = Value
        End Set
    End Property

    Private FCenter_Y As Double = 0
    Public Property center_Y() As Double
        Get
            Return Me.FCenter_Y
        End Get
        Set(ByVal Value As Double)
            Me.FCenter_Y = Value
        End Set
    End Property

    Private FinList As Boolean = False
    Public Property inList() As Boolean
        Get
            Return Me.FinList
        End Get
        Set(ByVal Value As Boolean)
            Me.FinList = Value
        End Set
    End Property
    '地號對照圖
    Private Fdwg As String = ""
    Public Property Dwg() As String
        Get
            Return Me.Fdwg
        End Get
        Set(ByVal Value As String)
            Me.Fdwg = Value
        End Set
    End Property
    Private FJpg As String = ""
    Public Property Jpg() As String
        Get
            Return Me.FJpg
        End Get
        Set(ByVal Value As String)
            Me.FJpg = Value
        End Set
    End Property

    Private FLandNum As String = ""
    Public Property landNum() As String
        Get
            Return Me.FLandNum
        End Get
        Set(ByVal Value As String)
            Me.FLandNum = Value
        End Set
    End Property

    ''' <summary>
    ''' Each side's key is built the same way and then compared with String.CompareTo, which is
    ''' culture-aware rather than ordinal. For example, if this has index_key "1121000123401" and
    ''' other has only label "12建345", otherstr is "012134500", which compares lower, so this is
    ''' placed before other.
    ''' </summary>
    Public Function CompareTo(other As licLocateVO) As Integer Implements System.IComparable(Of licLocateVO).CompareTo
        Dim thisstr As String = ""
        Dim otherstr As String = ""


        If Me.FIndex_key.Length <> 0 Then
            thisstr = Me.FIndex_key
        Else
            If Me.FLabel.Length <> 0 Then
                ' The "0" prefix lines up labels written with and without a leading zero:
                ' "012建345" skips the prefix and also gives "012134500", so the two compare equal.
                ' An empty label never reaches this line, so Substring cannot fail on it.
                If Not Me.FLabel.Substring(0, 1).Equals("0") Then
                    ' 建, 雜, 使 and 拆 become 1 to 4, a leading "0" is added and "00" is appended.
                    ' For example, "12建345" gives "012134500".
                    thisstr = "0" & Me.FLabel.Replace("建", "1").Replace("雜", "2").Replace("使", "3").Replace("拆", "4") & "00"
                Else
                    thisstr = Me.FLabel.Replace("建", "1").Replace("雜", "2").Replace("使", "3").Replace("拆", "4") & "00"
                End If
            End If
        End If

        ' The other entry is keyed through its public properties, which return the same fields, so
        ' both sides follow identical rules; a Nothing other throws here.
        If other.index_key.Length <> 0 Then
            otherstr = other.index_key
        Else
            If other.label.Length <> 0 Then
                If Not other.label.Substring(0, 1).Equals("0") Then
                    otherstr = "0" & other.label.Replace("建", "1").Replace("雜", "2").Replace("使", "3").Replace("拆", "4") & "00"
                Else
                    otherstr = other.label.Replace("建", "1").Replace("雜", "2").Replace("使", "3").Replace("拆", "4") & "00"
                End If
            End If
        End If

        ' other is compared with this, which makes the order descending. An entry with neither
        ' index_key nor label gets "", which sorts last.
        Return otherstr.CompareTo(thisstr)
    End Function
End Class

''' <summary>
''' rect starts as a new DoubleRECT and the strings as "".
''' </summary>
Public Class bcmsMapVO

    Private FlayerName As String = ""
    Public Property layerName() As String
        Get
            Return Me.FlayerName
        End Get
        Set(ByVal Value As String)
            Me.FlayerName = Value
        End Set
    End Property


    ''' <summary>
    ''' bcmsMapVO does not implement IComparable, so sorting a List of it needs an explicit
    ''' comparer; List.Sort without one throws.
    ''' </summary>
    Private FIndex_key As String = ""
    Public Property index_key() As String
        Get
            Return Me.FIndex_key
        End Get
        Set(ByVal Value As String)
            Me.FIndex_key = Value
        End Set
    End Property


    Private FLabel As String = ""
    Public Property label() As String
        Get
            Return Me.FLabel
        End Get
        Set(ByVal Value As String)
            Me.FLabel = Value
        End Set
    End Property

    Private FObjectID As String = ""
    ''' <summary>
    ''' The property is spelled objecID while its field is FObjectID; anything that binds by
    ''' property name must use objecID.
    ''' </summary>
    Public Property objecID() As String
        Get
            Return Me.FObjectID
        End Get
        Set(ByVal Value As String)
            Me.FObjectID = Value
        End Set
    End Property
    Private FMemo As String = ""
    Public Property memo() As String
        Get
            Return Me.FMemo
        End Get
        Set(ByVal Value As String)
            Me.FMemo = Value
        End Set
    End Property


    Private FDocno As String = ""
    Public Property docno() As String
        Get
            Return Me.FDocno
        End Get
        Set(ByVal Value As String)
            Me.FDocno = Value
        End Set
    End Property


    ''' <summary>
    ''' The initial DoubleRECT keeps its default bounds until a caller assigns rect; nothing in this
    ''' class derives it from the other fields.
    ''' </summary>
    Private FRect As DoubleRECT = New DoubleRECT
    Public Property rect() As DoubleRECT
        Get
            Return Me.FRect
        End Get
        Set(ByVal Value As DoubleRECT)
            Me.FRect = Value
        End Set
    End Property
End Class


''' <summary>
''' getObject fills this from GetObjectNet. rect is computed from pts, leaving out the -9999999
''' points. pts and attrs start as empty arrays, not Nothing.
''' </summary>
Public Class MajorObject

    Private FObjectid As String = ""
    Public Property objectID() As String
        Get
            Return FObjectid
        End Get
        Set(ByVal Value As String)
            FObjectid = Value
        End Set
    End Property
    Private FlayerName As String = ""

    Public Property layerName() As String
        Get
            Return FlayerName
        End Get
        Set(ByVal Value As String)
            FlayerName = Value
        End Set
    End Property

    ''' <summary>
    ''' getObject stores the array exactly as GetObjectNet returns it, so the -9999999 points that
    ''' rect leaves out can still be present here.
    ''' </summary>
    Private FPts() As IOPointStruct = {}
    Public Property pts() As IOPointStruct()
        Get
            Return FPts
        End Get
        Set(ByVal Value As IOPointStruct())
            FPts = Value
        End Set
    End Property

    ''' <summary>
    ''' getAttrByName upper-cases these names before matching, so a lookup for "GUID" also finds an
    ''' attribute stored as "guid".
    ''' </summary>
    Private FAttrs() As IOAttrStruct = {}
    Public Property attrs() As IOAttrStruct()
        Get
            Return FAttrs
        End Get
        Set(ByVal Value As IOAttrStruct())
            FAttrs = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays ftNull unless getObject copies in the type reported by a successful GetObjectNet call.
    ''' </summary>
    Private FObjectType As ObjectTypeDefine = ObjectTypeDefine.ftNull
    Public Property objectType() As ObjectTypeDefine
        Get
            Return FObjectType
        End Get
        Set(ByVal Value As ObjectTypeDefine)
            FObjectType = Value
        End Set
    End Property

    ''' <summary>
    ''' getObject sets this through getRectByPts, so Bottom holds the smallest Y and Top the
    ''' largest, and each bound may come from a different point.
    ''' </summary>
    Private FRect As DoubleRECT = New DoubleRECT
    Public Property rect() As DoubleRECT
        Get
            Return Me.FRect
        End Get
        Set(ByVal Value As DoubleRECT)
            Me.FRect = Value
        End Set
    End Property
End Class
''' <summary>
''' All four bounds start at 0 and Licnum starts as "".
''' </summary>
Public Class LostLicVO
    Private FLicnum As String = ""
    Public Property Licnum() As String
        Get
            Return Me.FLicnum
        End Get
        Set(ByVal Value As String)
            Me.FLicnum = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting one bound never checks or adjusts the others, so nothing here keeps Left at or below
    ''' Right or Bottom at or below Top.
    ''' </summary>
    Private FLeft As Double = 0
    Public Property Left() As Double
        Get
            Return Me.FLeft
        End Get
        Set(ByVal Value As Double)
            Me.FLeft = Value
        End Set
    End Property
    Private FTop As Double = 0
    Public Property Top() As Double
        Get
            Return Me.FTop
        End Get
        Set(ByVal Value As Double)
            Me.FTop = Value
        End Set
    End Property

    Private FRight As Double = 0
    Public Property Right() As Double
        Get
            Return Me.FRight
        End Get
        Set(ByVal Value As Double)
            Me.FRight = Value
        End Set
    End Property

    Private FBottom As Double = 0
    Public Property Bottom() As Double
        Get
            Return Me.FBottom
        End Get
        Set(ByVal Value As Double)
            Me.FBottom = Value
        End Set
    End Property


End Class
