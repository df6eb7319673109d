''' <summary>
''' Holds one entry's path, picture name, memo, index_key and used flag as independent read/write
''' properties with no logic linking them. Strings start empty and used starts False; nothing checks
''' that path names an existing file.
''' </summary>
Public Class DxfCase
    Private FPath As String = ""
    Private FPicname As String = ""
    Private FUsed As Boolean = False
    Private FMemo As String = ""
    Private FIndex_key As String = ""

    Public Property path() As String
        Get
            Return FPath
        End Get
        Set(ByVal Value As String)
            FPath = Value
        End Set
    End Property

    Public Property picname() As String
        Get
            Return FPicname
        End Get
        Set(ByVal Value As String)
            FPicname = Value
        End Set
    End Property

    ''' <summary>
    ''' used is only a stored flag; setting it triggers no other change in this class.
    ''' </summary>
    Public Property used() As Boolean
        Get
            Return FUsed
        End Get
        Set(ByVal Value As Boolean)
            FUsed = Value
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

    Public Property index_key() As String
        Get
            Return FIndex_key
        End Get
        Set(ByVal Value As String)
            FIndex_key = Value
        End Set
    End Property
End Class
