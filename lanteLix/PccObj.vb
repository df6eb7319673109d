''' <summary>
''' Holds a layer name and object ID pair in two string properties. Each starts as an empty string
''' and is stored without checks.
''' </summary>
Public Class PccObj
    Private FLayerName As String = ""
    Public Property layerName() As String
        Get
            Return Me.FLayerName
        End Get
        Set(ByVal Value As String)
            Me.FLayerName = Value
        End Set
    End Property

    Private FObjectID As String = ""
    Public Property objectID() As String
        Get
            Return Me.FObjectID
        End Get
        Set(ByVal Value As String)
            Me.FObjectID = Value
        End Set
    End Property
End Class
