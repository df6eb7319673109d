''' <summary>
''' Holds land-record fields, plus a subclass that adds a second lookup mode. LandVO stores its
''' values as plain strings, except that land and landdesc are built from section, no1, no2 and
''' section_desc when those are filled in, and otherwise return whatever was last assigned. BmsAstVO
''' inherits all of that and adds a queryType integer, which the userAst and userLand flags read,
''' plus four more stored strings.
''' </summary>
Public Class LandVO
    Private FDist As String = ""
    Private FDist_desc As String = ""
    Private FSection As String = ""
    Private FSection_desc As String = ""
    Private FNo1 As String = ""
    Private FNo2 As String = ""
    Private FMemo As String = ""
    Private FLand As String = ""
    Private FSubNo1 As String = ""
    Private FSubNo2 As String = ""
    Private FLandDesc As String = ""

    Public Property dist() As String
        Get
            Return FDist
        End Get
        Set(ByVal Value As String)
            FDist = Value
        End Set
    End Property

    Public Property dist_desc() As String
        Get
            Return FDist_desc
        End Get
        Set(ByVal Value As String)
            FDist_desc = Value
        End Set
    End Property

    Public Property section() As String
        Get
            Return FSection
        End Get
        Set(ByVal Value As String)
            FSection = Value
        End Set
    End Property

    Public Property section_desc() As String
        Get
            Return FSection_desc
        End Get
        Set(ByVal Value As String)
            FSection_desc = Value
        End Set
    End Property

    Public Property no1() As String
        Get
            Return FNo1
        End Get
        Set(ByVal Value As String)
            FNo1 = Value
        End Set
    End Property

    Public Property no2() As String
        Get
            Return FNo2
        End Get
        Set(ByVal Value As String)
            FNo2 = Value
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

    ''' <summary>
    ''' When section, no1 and no2 are each exactly four characters, the getter overwrites the stored
    ''' value with their concatenation, so a value set earlier is lost; for example section 0123,
    ''' no1 0045 and no2 0000 yield 012300450000. Otherwise the last assigned value, initially
    ''' empty, is returned. Because And evaluates every operand, setting any of the three to Nothing
    ''' makes this getter throw.
    ''' </summary>
    Public Property land() As String
        Get
            If FSection.Length = 4 And FNo1.Length = 4 And FNo2.Length = 4 Then
                FLand = FSection & FNo1 & FNo2
            End If

            Return FLand
        End Get
        Set(ByVal Value As String)
            FLand = Value
        End Set
    End Property

    Public Property subno1() As String
        Get
            Return FSubNo1
        End Get
        Set(ByVal Value As String)
            FSubNo1 = Value
        End Set
    End Property

    Public Property subno2() As String
        Get
            Return FSubNo2
        End Get
        Set(ByVal Value As String)
            FSubNo2 = Value
        End Set
    End Property

    Public Property landdesc() As String
        Get
            ' The composed form is returned only when section_desc, no1 and no2 are all non-empty;
            ' for example A, 12 and 3 give A12-3地號. Unlike land, it is not written back, so an
            ' assigned value reappears once one of them is cleared.
            If FSection_desc.Length <> 0 And FNo1.Length <> 0 And FNo2.Length <> 0 Then
                Return FSection_desc & FNo1 & "-" & FNo2 & "地號"
            Else
                Return FLandDesc
            End If
        End Get
        Set(ByVal value As String)
            FLandDesc = value
        End Set
    End Property
End Class

Public Class BmsAstVO
    Inherits LandVO
    Public Enum defQueryType
        qtAst = 0
        qtLand = 1
    End Enum
    ''' <summary>
    ''' queryType is stored as an Integer, so values other than the two enum members are accepted;
    ''' with such a value both userAst and userLand return False.
    ''' </summary>
    Private FQueryType As Integer = defQueryType.qtAst
    Private FAst As String = ""
    Private FAstmemo As String = ""
    Private FAstzon As String = ""
    Private FAstsec As String = ""

    Public ReadOnly Property userAst() As Boolean
        Get
            Return Me.queryType = defQueryType.qtAst
        End Get
    End Property

    Public ReadOnly Property userLand() As Boolean
        Get
            Return Me.queryType = defQueryType.qtLand
        End Get
    End Property

    Public Property queryType() As Integer
        Get
            Return FQueryType
        End Get
        Set(ByVal value As Integer)
            FQueryType = value
        End Set
    End Property

    Public Property ast() As String
        Get
            Return FAst
        End Get
        Set(ByVal Value As String)
            FAst = Value
        End Set
    End Property

    Public Property astMemo() As String
        Get
            Return FAstmemo
        End Get
        Set(ByVal Value As String)
            FAstmemo = Value
        End Set
    End Property

    Public Property astzon() As String
        Get
            Return FAstzon
        End Get
        Set(ByVal Value As String)
            FAstzon = Value
        End Set
    End Property

    Public Property Astsec() As String
        Get
            Return FAstsec
        End Get
        Set(ByVal Value As String)
            FAstsec = Value
        End Set
    End Property
End Class
