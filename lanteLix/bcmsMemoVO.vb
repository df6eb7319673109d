''' <summary>
''' Holds one memo record as plain read/write properties, each backed by a private field with no
''' validation or conversion, so whatever a caller assigns is returned unchanged. Text fields start
''' as empty strings rather than Nothing, the two coordinates start at 0, the deleted flag starts
''' False, and the timestamp starts at the moment the instance is created. Nothing inside the class
''' links one field to another, so keeping them consistent is up to the code that fills them.
''' </summary>
Public Class bcmsMemoVO
    Private FObjectid As String = ""
    Private FMemotitle As String = ""
    Private FMemostr As String = ""
    ''' <summary>
    ''' Both coordinates default to 0, so a new object reports the point 0,0 until a caller sets
    ''' them, and that value looks the same as a position deliberately set to 0,0.
    ''' </summary>
    Private FCenter_x As Double = 0
    Private FCenter_y As Double = 0
    ''' <summary>
    ''' The creation and update dates are held as strings, not DateTime, so nothing here parses or
    ''' checks their format and any text, including empty, is accepted.
    ''' </summary>
    Private FCr_date As String = ""
    Private FUp_date As String = ""
    Private FOp_user As String = ""
    Private FDocno As String = ""
    Private FLand As String = ""
    Private FIndex_key As String = ""
    ''' <summary>
    ''' The class only stores this flag; setting it to True removes or hides nothing by itself.
    ''' </summary>
    Private FDeleted As Boolean = False
    ''' <summary>
    ''' Now is evaluated separately for each instance when it is constructed, so objects built at
    ''' different moments get different defaults, and the value then stays fixed until datatime is
    ''' assigned.
    ''' </summary>
    Private FDatatime As DateTime = Now
    Private FObjguid As String = ""
    ''' <summary>
    ''' Both fields are declared on one line and start as empty strings, like the other text fields.
    ''' </summary>
    Private FReg_yy As String = "", FReg_no As String = ""
    Public Property objectid() As String
        Get
            Return FObjectid
        End Get
        Set(ByVal value As String)
            FObjectid = value
        End Set
    End Property

    Public Property memotitle() As String
        Get
            Return FMemotitle
        End Get
        Set(ByVal value As String)
            FMemotitle = value
        End Set
    End Property

    Public Property memostr() As String
        Get
            Return FMemostr
        End Get
        Set(ByVal value As String)
            FMemostr = value
        End Set
    End Property

    Public Property center_x() As Double
        Get
            Return FCenter_x
        End Get
        Set(ByVal value As Double)
            FCenter_x = value
        End Set
    End Property

    Public Property center_y() As Double
        Get
            Return FCenter_y
        End Get
        Set(ByVal value As Double)
            FCenter_y = value
        End Set
    End Property

    Public Property cr_date() As String
        Get
            Return FCr_date
        End Get
        Set(ByVal value As String)
            FCr_date = value
        End Set
    End Property

    Public Property up_date() As String
        Get
            Return FUp_date
        End Get
        Set(ByVal value As String)
            FUp_date = value
        End Set
    End Property

    Public Property op_user() As String
        Get
            Return FOp_user
        End Get
        Set(ByVal value As String)
            FOp_user = value
        End Set
    End Property

    Public Property docno() As String
        Get
            Return FDocno
        End Get
        Set(ByVal value As String)
            FDocno = value
        End Set
    End Property

    Public Property land() As String
        Get
            Return FLand
        End Get
        Set(ByVal value As String)
            FLand = value
        End Set
    End Property

    Public Property index_key() As String
        Get
            Return FIndex_key
        End Get
        Set(ByVal value As String)
            FIndex_key = value
        End Set
    End Property

    Public Property deleted() As Boolean
        Get
            Return FDeleted
        End Get
        Set(ByVal value As Boolean)
            FDeleted = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike cr_date and up_date, this value is a real DateTime, so callers can compare or format
    ''' it without parsing.
    ''' </summary>
    Public Property datatime() As DateTime
        Get
            Return FDatatime
        End Get
        Set(ByVal value As DateTime)
            FDatatime = value
        End Set
    End Property

    Public Property objguid() As String
        Get
            Return FObjguid
        End Get
        Set(ByVal value As String)
            FObjguid = value
        End Set
    End Property

    Public Property reg_yy As String
        Get
            Return FReg_yy
        End Get
        Set(ByVal value As String)
            FReg_yy = value
        End Set
    End Property

    Public Property reg_no As String
        Get
            Return FReg_no
        End Get
        Set(ByVal value As String)
            FReg_no = value
        End Set
    End Property
End Class
