''' <summary>
''' Carries five string values, two codes, a description for each and a version, as plain read/write
''' properties that start empty and are stored without any checks.
''' </summary>
Public Class mapdefVO
    Private FMapdist As String = ""
    Private FMapSec As String = ""
    ''' <summary>
    ''' Each description sits beside a code field, but nothing here keeps them matched; each pair is
    ''' set and read independently.
    ''' </summary>
    Private FMapdist_desc As String = ""
    Private FMapsec_desc As String = ""
    Private FMapver As String = ""

    Public Property mapdist() As String
        Get
            Return FMapdist
        End Get
        Set(ByVal value As String)
            FMapdist = value
        End Set
    End Property

    Public Property MapSec() As String
        Get
            Return FMapSec
        End Get
        Set(ByVal value As String)
            FMapSec = value
        End Set
    End Property

    Public Property Mapdist_desc() As String
        Get
            Return FMapdist_desc
        End Get
        Set(ByVal value As String)
            FMapdist_desc = value
        End Set
    End Property

    Public Property Mapsec_desc() As String
        Get
            Return FMapsec_desc
        End Get
        Set(ByVal value As String)
            FMapsec_desc = value
        End Set
    End Property

    Public Property Mapver() As String
        Get
            Return FMapver
        End Get
        Set(ByVal value As String)
            FMapver = value
        End Set
    End Property

End Class
