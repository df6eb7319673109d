''' <summary>
''' A permit record. Every string starts empty, except Building_caterogy, which defaults to "01", so
''' an unset category still carries a value. floor, dnfloor and houseNo start at zero.
''' </summary>
Public Class LicVO
    ''' <summary>
    ''' String fields start as "" rather than Nothing, so reading a property before any assignment
    ''' gives an empty string that string methods accept. Only a setter handed Nothing brings
    ''' Nothing back.
    ''' </summary>
    Private FLic_yy As String = ""
    Private FLic_kind As String = ""
    Private FLic_no1 As String = ""
    Private FLic_no_e As String = ""
    Private FLic_no2 As String = ""
    Private FLic_word As String = ""
    Private FIndex_key As String = ""
    Private Flicdat As String = ""
    Private Fdocno As String = ""
    Private Fdigino As String = ""
    Private Flabel As String = ""
    ''' <summary>
    ''' Both floor counts start at zero, so a record whose floors were never assigned reads the same
    ''' as one whose floors were set to 0.
    ''' </summary>
    Private Ffloor As Integer = 0
    Private Fdnfloor As Integer = 0
    ''' <summary>
    ''' Each instance gets its own list at construction, so lands is not Nothing unless the setter
    ''' is given Nothing. The getter returns the list itself, not a copy, so a caller adding parcels
    ''' changes this record.
    ''' </summary>
    Private FLands As New List(Of LandVO)
    Private FMemo As String = ""
    Private FHouseNo As Integer = 0
    Private FLyrName As String = ""
    Private FPicName As String = ""
    Private FBuilding_caterogy As String = "01"
    Private FLic_seq As String = ""
    

    ''' <summary>
    ''' Setters can be called in any order, because no getter or setter here reads any field but its
    ''' own, and none checks or converts its value.
    ''' </summary>
    Public Property Building_caterogy() As String
        Get
            Return FBuilding_caterogy
        End Get
        Set(ByVal Value As String)
            ' With no check on Value, assigning "" or Nothing replaces the "01" default, and
            ' nothing in the class puts it back. Only a new instance starts at "01" again.
            FBuilding_caterogy = Value
        End Set
    End Property

    Public Property Lic_yy() As String
        Get
            Return FLic_yy
        End Get
        Set(ByVal Value As String)
            FLic_yy = Value
        End Set
    End Property

    Public Property Lic_kind() As String
        Get
            Return FLic_kind
        End Get
        Set(ByVal Value As String)
            FLic_kind = Value
        End Set
    End Property

    Public Property Lic_no1() As String
        Get
            Return FLic_no1
        End Get
        Set(ByVal Value As String)
            FLic_no1 = Value
        End Set
    End Property

    Public Property Lic_no2() As String
        Get
            Return FLic_no2
        End Get
        Set(ByVal Value As String)
            FLic_no2 = Value
        End Set
    End Property

    Public Property Lic_word() As String
        Get
            Return FLic_word
        End Get
        Set(ByVal Value As String)
            FLic_word = Value
        End Set
    End Property

    ''' <summary>
    ''' Index_key is stored on its own, not built from Lic_yy, Lic_kind, Lic_no1 or Lic_no2.
    ''' Changing those leaves it as it was, so a caller must keep it in step.
    ''' </summary>
    Public Property Index_key() As String
        Get
            Return FIndex_key
        End Get
        Set(ByVal Value As String)
            FIndex_key = Value
        End Set
    End Property
    Public Property lic_seq() As String
        Get
            Return FLic_seq
        End Get
        Set(ByVal Value As String)
            FLic_seq = Value
        End Set
    End Property

    ''' <summary>
    ''' The date is held as a String, so no date format or validity is checked, and the text
    ''' assigned is returned unchanged.
    ''' </summary>
    Public Property licdat() As String
        Get
            Return Flicdat
        End Get
        Set(ByVal Value As String)
            Flicdat = Value
        End Set
    End Property

    Public Property docno() As String
        Get
            Return Fdocno
        End Get
        Set(ByVal Value As String)
            Fdocno = Value
        End Set
    End Property

    Public Property digino() As String
        Get
            Return Fdigino
        End Get
        Set(ByVal Value As String)
            Fdigino = Value
        End Set
    End Property

    Public Property label() As String
        Get
            Return Flabel
        End Get
        Set(ByVal Value As String)
            Flabel = Value
        End Set
    End Property

    Public Property floor() As Integer
        Get
            Return Ffloor
        End Get
        Set(ByVal Value As Integer)
            ' Any Integer is accepted, negatives included, and nothing ties floor to dnfloor or
            ' houseNo.
            Ffloor = Value
        End Set
    End Property

    Public Property dnfloor() As Integer
        Get
            Return Fdnfloor
        End Get
        Set(ByVal Value As Integer)
            Fdnfloor = Value
        End Set
    End Property

    Public Property lic_no_e() As String
        Get
            Return FLic_no_e
        End Get
        Set(ByVal Value As String)
            FLic_no_e = Value
        End Set
    End Property

    Public Property memo() As String
        Get
            Return FMemo
        End Get
        Set(ByVal Value As String)
            FMemo = Value
        End Set
    End Property

    Public Property lands() As List(Of LandVO)
        Get
            ' Because the live list is returned, clearing it or removing items through the result
            ' also empties this record's parcels. If the setter was given Nothing, this returns
            ' Nothing.
            Return FLands
        End Get
        Set(ByVal Value As List(Of LandVO))
            ' The reference passed in is stored as it is. Later changes made through either holder
            ' are seen by both.
            FLands = Value
        End Set
    End Property

    Public Property houseNo() As Integer
        Get
            Return FHouseNo
        End Get
        Set(ByVal Value As Integer)
            FHouseNo = Value
        End Set
    End Property

    Public Property lyrName() As String
        Get
            Return FLyrName
        End Get
        Set(ByVal Value As String)
            ' As with the other text fields, the value is kept as given, so after a set it can be
            ' "" or Nothing.
            FLyrName = Value
        End Set
    End Property

    Public Property PicName() As String
        Get
            Return FPicName
        End Get
        Set(ByVal Value As String)
            FPicName = Value
        End Set
    End Property
End Class
