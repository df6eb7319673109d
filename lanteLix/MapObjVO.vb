''' <summary>
''' Holds one map object record as eight independent string properties, each starting empty, with no
''' parsing or validation. Pts and Attrs keep their contents as single raw strings, so any structure
''' inside them must be split and joined by the caller. Cr_date and up_date are likewise plain text
''' and are not updated automatically when other properties change.
''' </summary>
Public Class MapObjVO
    Private FLayername As String = ""
    Private FObjectid As String = ""
    Private FPts As String = ""
    Private FAttrs As String = ""
    Private FCr_date As String = ""
    Private FUp_date As String = ""
    Private FOp_user As String = ""
    ''' <summary>
    ''' Objguid is a separate field from Objectid; nothing here keeps the two in step or checks
    ''' either for uniqueness.
    ''' </summary>
    Private FObjguid As String = ""

    Public Property Layername() As String
        Get
            Return FLayername
        End Get
        Set(ByVal Value As String)
            FLayername = Value
        End Set
    End Property
    Public Property Objectid() As String
        Get
            Return FObjectid
        End Get
        Set(ByVal Value As String)
            FObjectid = Value
        End Set
    End Property

    Public Property Pts() As String
        Get
            Return FPts
        End Get
        Set(ByVal Value As String)
            FPts = Value
        End Set
    End Property

    Public Property Attrs() As String
        Get
            Return FAttrs
        End Get
        Set(ByVal Value As String)
            FAttrs = Value
        End Set
    End Property

    Public Property Cr_date() As String
        Get
            Return FCr_date
        End Get
        Set(ByVal Value As String)
            FCr_date = Value
        End Set
    End Property

    Public Property Op_user() As String
        Get
            Return FOp_user
        End Get
        Set(ByVal Value As String)
            FOp_user = Value
        End Set
    End Property

    Public Property Objguid() As String
        Get
            Return FObjguid
        End Get
        Set(ByVal Value As String)
            FObjguid = Value
        End Set
    End Property

    Public Property up_date() As String
        Get
            Return FUp_date
        End Get
        Set(ByVal Value As String)
            FUp_date = Value
        End Set
    End Property
End Class
