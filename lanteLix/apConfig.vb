''' <summary>
''' Holds application settings in memory: install paths fixed at construction, service URLs,
''' database credentials, feature switches, startup parameters and a few land-lookup strings. Only
''' apPath and mapPath are computed, in the constructor, and publicDir falls back to mapPath when it
''' is empty; every other property just stores and returns its backing field. Nothing here loads or
''' saves the values, so callers fill the instance after creating it and read it elsewhere.
''' </summary>
Public Class apConfig
    ''' <summary>
    ''' FFirst has no initializer, so unlike the other strings, first returns Nothing until it is
    ''' assigned.
    ''' </summary>
    Private FFirst As String
    Private FApPath As String = ""
    Private FMapPath As String = ""
    Private FApPas As String = ""
    Private FApGov As String = ""
    Private FFuncUrl As String = ""
    Private FChkUpUrl As String = ""
    Private FServiceUrl As String = ""
    Private FViewUrl As String = ""
    Private FUpLoadUrl As String = ""
    Private FPublicDir As String = ""
    Private FUseBdm As Boolean = False
    Private FUseTelvotro As Boolean = False
    Private FDigiMode As Boolean = False
    Private FShowFloor As Boolean = False
    Private FDBUser As String = ""
    Private FDBPwd As String = ""
    Private FDBAlias As String = ""
    ''' <summary>
    ''' paramX, paramY and paramZoom start at 0 and are stored without range checks.
    ''' </summary>
    Private FParamX As Double = 0
    Private FParamY As Double = 0
    Private FZoom As Double = 0
    Private FParamKey As String = ""
    Private FParamLand As String = ""
    Private FUser As String = ""
    Private FUserID As String = ""
    Private FPrjPath As String = ""
    Private FUseOracle As Boolean = False
    ''' <summary>
    ''' Declared without a type, the field is an Object holding a Boolean False; deleteAfterExport
    ''' passes any assigned object through unchanged.
    ''' </summary>
    Private FDeleteAfterExport = False
    Private FBackupPath As String = ""
    Private FUseOracleLand As Boolean = False
    ''' <summary>
    ''' zon, Sec, yy and no1 are free-form strings with no length or format check.
    ''' </summary>
    Private FZon As String = ""
    Private FSec As String = ""
    Private Fyy As String = ""
    Private Fno1 As String = ""

    ''' <summary>
    ''' Application.StartupPath has no trailing separator for a normal folder, so a backslash is
    ''' appended before mapPath is built; a startup path of C:\App gives apPath C:\App\ and mapPath
    ''' C:\App\map\.
    ''' </summary>
    Public Sub New()
        FApPath = Application.StartupPath & "\"
        FMapPath = FApPath & "map\"
    End Sub

    ''' <summary>
    ''' Read-only: the value set in the constructor stays for the life of the instance.
    ''' </summary>
    Public ReadOnly Property apPath As String
        Get
            Return FApPath
        End Get
    End Property

    Public ReadOnly Property mapPath As String
        Get
            Return FMapPath
        End Get
    End Property

    Public Property first() As String
        Get
            Return FFirst
        End Get
        Set(ByVal Value As String)
            FFirst = Value
        End Set
    End Property

    Public Property apPas() As String
        Get
            Return FApPas
        End Get
        Set(ByVal Value As String)
            FApPas = Value
        End Set
    End Property

    Public Property apGov() As String
        Get
            Return FApGov
        End Get
        Set(ByVal Value As String)
            FApGov = Value
        End Set
    End Property

    Public Property funcUrl() As String
        Get
            Return FFuncUrl
        End Get
        Set(ByVal Value As String)
            FFuncUrl = Value
        End Set
    End Property

    Public Property chkUpUrl() As String
        Get
            Return FChkUpUrl
        End Get
        Set(ByVal Value As String)
            FChkUpUrl = Value
        End Set
    End Property

    Public Property publicDir As String
        Get
            ' An empty value counts as unset, so after construction or after an empty string is
            ' assigned, publicDir returns mapPath, such as C:\App\map\. If Nothing is assigned,
            ' the Length check throws when the property is read.
            If FPublicDir.Length <> 0 Then
                Return FPublicDir
            Else
                Return FMapPath
            End If
        End Get
        Set(ByVal value As String)
            FPublicDir = value
        End Set
    End Property

    ''' <summary>
    ''' useBdm, usebgs, useOracle, useOracleLand, digiMode and showFloor all start False, and
    ''' nothing here makes one switch depend on another.
    ''' </summary>
    Public Property useBdm() As Boolean
        Get
            Return FUseBdm
        End Get
        Set(ByVal Value As Boolean)
            FUseBdm = Value
        End Set
    End Property

    ''' <summary>
    ''' usebgs reads and writes FUseTelvotro; no property is named after that field, so this is the
    ''' only access to it.
    ''' </summary>
    Public Property usebgs() As Boolean
        Get
            Return FUseTelvotro
        End Get
        Set(ByVal Value As Boolean)
            FUseTelvotro = Value
        End Set
    End Property

    Public Property useOracle() As Boolean
        Get
            Return FUseOracle
        End Get
        Set(ByVal Value As Boolean)
            FUseOracle = Value
        End Set
    End Property

    Public Property paramX() As Double
        Get
            Return FParamX
        End Get
        Set(ByVal Value As Double)
            FParamX = Value
        End Set
    End Property

    Public Property paramY() As Double
        Get
            Return FParamY
        End Get
        Set(ByVal Value As Double)
            FParamY = Value
        End Set
    End Property

    Public Property paramZoom() As Double
        Get
            Return FZoom
        End Get
        Set(ByVal Value As Double)
            FZoom = Value
        End Set
    End Property

    Public Property paramKey() As String
        Get
            Return FParamKey
        End Get
        Set(ByVal Value As String)
            FParamKey = Value
        End Set
    End Property

    Public Property paramLand() As String
        Get
            Return FParamLand
        End Get
        Set(ByVal Value As String)
            FParamLand = Value
        End Set
    End Property

    ''' <summary>
    ''' userID and user are independent strings; setting one does not fill the other.
    ''' </summary>
    Public Property userID() As String
        Get
            Return FUserID
        End Get
        Set(ByVal Value As String)
            FUserID = Value
        End Set
    End Property

    Public Property user() As String
        Get
            Return FUser
        End Get
        Set(ByVal Value As String)
            FUser = Value
        End Set
    End Property

    Public Property dbUser() As String
        Get
            Return FDBUser
        End Get
        Set(ByVal Value As String)
            FDBUser = Value
        End Set
    End Property

    Public Property dbPwd() As String
        Get
            Return FDBPwd
        End Get
        Set(ByVal Value As String)
            FDBPwd = Value
        End Set
    End Property

    Public Property dbAlias() As String
        Get
            Return FDBAlias
        End Get
        Set(ByVal Value As String)
            FDBAlias = Value
        End Set
    End Property

    Public Property digiMode() As Boolean
        Get
            Return FDigiMode
        End Get
        Set(ByVal Value As Boolean)
            FDigiMode = Value
        End Set
    End Property

    Public Property showFloor() As Boolean
        Get
            Return FShowFloor
        End Get
        Set(ByVal Value As Boolean)
            FShowFloor = Value
        End Set
    End Property

    ''' <summary>
    ''' prjPath and backupPath have no fallback, unlike publicDir, and return an empty string until
    ''' assigned.
    ''' </summary>
    Public Property prjPath() As String
        Get
            Return FPrjPath
        End Get
        Set(ByVal Value As String)
            FPrjPath = Value
        End Set
    End Property

    Public Property backupPath() As String
        Get
            Return FBackupPath
        End Get
        Set(ByVal Value As String)
            FBackupPath = Value
        End Set
    End Property

    ''' <summary>
    ''' With no As clause this property is typed Object, so callers that read it as a Boolean rely
    ''' on late-bound conversion; it returns False until set.
    ''' </summary>
    Public Property deleteAfterExport()
        Get
            Return FDeleteAfterExport
        End Get
        Set(ByVal Value)
            FDeleteAfterExport = Value
        End Set
    End Property

    Public Property useOracleLand() As Boolean
        Get
            Return FUseOracleLand
        End Get
        Set(ByVal Value As Boolean)
            FUseOracleLand = Value
        End Set
    End Property

    Public Property zon As String
        Get
            Return FZon
        End Get
        Set(ByVal value As String)
            FZon = value
        End Set
    End Property

    Public Property Sec As String
        Get
            Return FSec
        End Get
        Set(ByVal value As String)
            FSec = value
        End Set
    End Property

    Public Property yy As String
        Get
            Return Fyy
        End Get
        Set(ByVal value As String)
            Fyy = value
        End Set
    End Property

    Public Property no1 As String
        Get
            Return Fno1
        End Get
        Set(ByVal value As String)
            Fno1 = value
        End Set
    End Property

    ''' <summary>
    ''' serviceUrl, uploadUrl and viewLockUrl are stored as given; none is validated as a URL or
    ''' joined to another path here.
    ''' </summary>
    Public Property serviceUrl As String
        Get
            Return FServiceUrl
        End Get
        Set(ByVal value As String)
            FServiceUrl = value
        End Set
    End Property

    Public Property uploadUrl As String
        Get
            Return FUpLoadUrl
        End Get
        Set(ByVal value As String)
            FUpLoadUrl = value
        End Set
    End Property

    ''' <summary>
    ''' viewLockUrl is backed by FViewUrl, so the property and field names differ.
    ''' </summary>
    Public Property viewLockUrl As String
        Get
            Return FViewUrl
        End Get
        Set(ByVal value As String)
            FViewUrl = value
        End Set
    End Property
End Class
