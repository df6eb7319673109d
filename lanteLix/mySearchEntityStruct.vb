' Holds one search hit as read/write properties: an integer index, a layer name, an object id, a
' table name, a reference point of the DPOINTAPI type from LannezaDrawP, and a timestamp. Despite
' its name it is a class, so instances are passed by reference and changes made through one
' variable are seen through every other variable that points at the same instance.
Imports LannezaDrawP

Public Class mySearchEntityStruct
    ''' <summary>
    ''' The index starts at 0, so an instance whose index was never assigned cannot be told from one
    ''' set to 0.
    ''' </summary>
    Private FIndex As Integer = 0                  '標示座標組引數
    Private FLayerName As String = ""   '標示圖層名稱組引數 
    Private FObjectid As String = ""           '標示案件編號組引數
    ''' <summary>
    ''' Unlike the other fields, this one has no initializer, so it holds the default value of its
    ''' type until RefPoint is assigned.
    ''' </summary>
    Private FRefPoint As LannezaDrawP.DPOINTAPI  '標示中心點      
    Private FTableName As String = ""      '標示資料表
    ''' <summary>
    ''' Now is evaluated for each instance at construction and is kept until PccTime is assigned.
    ''' </summary>
    Private FPccTime As DateTime = Now   '建立時間

    Public Property index() As Integer
        Get
            Return FIndex
        End Get
        Set(ByVal value As Integer)
            FIndex = value
        End Set
    End Property

    Public Property LayerName() As String
        Get
            Return FLayerName
        End Get
        Set(ByVal value As String)
            FLayerName = value
        End Set
    End Property

    Public Property Objectid() As String
        Get
            Return FObjectid
        End Get
        Set(ByVal value As String)
            FObjectid = value
        End Set
    End Property

    Public Property RefPoint() As LannezaDrawP.DPOINTAPI
        Get
            Return FRefPoint
        End Get
        Set(ByVal value As LannezaDrawP.DPOINTAPI)
            FRefPoint = value
        End Set
    End Property

    Public Property TableName() As String
        Get
            Return FTableName
        End Get
        Set(ByVal value As String)
            FTableName = value
        End Set
    End Property

    Public Property PccTime() As DateTime
        Get
            Return FPccTime
        End Get
        Set(ByVal value As DateTime)
            FPccTime = value
        End Set
    End Property

End Class
