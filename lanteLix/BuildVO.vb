''' <summary>
''' Holds one building record as plain get/set properties over private backing fields, with no
''' validation, parsing or cross-field logic. The five text values start as empty strings and floor
''' and dnfloor start at zero, so a new instance never returns Nothing until a caller assigns it.
''' </summary>
Public Class BuildVO
    Private Flabel As String = ""
    Private FIndex_key As String = ""
    Private FDocno As String = ""
    Private Flicdat As String = ""
    Private FDigino As String = ""
    Private Ffloor As Integer = 0
    Private Fdnfloor As Integer = 0

    Public Property label() As String
        Get
            Return Flabel
        End Get
        Set(ByVal Value As String)
            Flabel = Value
        End Set
    End Property

    Public Property Index_key() As String
        Get
            Return FIndex_key
        End Get
        Set(ByVal Value As String)
            FIndex_key = Value
        End Set
    End Property

    Public Property Docno() As String
        Get
            Return FDocno
        End Get
        Set(ByVal Value As String)
            FDocno = Value
        End Set
    End Property

    ''' <summary>
    ''' licdat is kept as a raw string; no date format is checked or converted here.
    ''' </summary>
    Public Property licdat() As String
        Get
            Return Flicdat
        End Get
        Set(ByVal Value As String)
            Flicdat = Value
        End Set
    End Property

    Public Property Digino() As String
        Get
            Return FDigino
        End Get
        Set(ByVal Value As String)
            FDigino = Value
        End Set
    End Property

    ''' <summary>
    ''' floor and dnfloor accept any Integer, including negatives, and no range or ordering between
    ''' them is enforced.
    ''' </summary>
    Public Property floor() As Integer
        Get
            Return Ffloor
        End Get
        Set(ByVal Value As Integer)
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
End Class
