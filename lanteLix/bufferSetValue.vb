''' <summary>
''' Groups a target name, a Double buffer amount and an Integer side value as three unchecked
''' read/write properties, each starting at empty or zero.
''' </summary>
Public Class bufferSetValue
    Private FTarget As String = ""
    Private FBuffer As Double = 0
    Private FBufferSide As Integer = 0

    Public Property Target() As String
        Get
            Return FTarget
        End Get
        Set(ByVal value As String)
            FTarget = value
        End Set
    End Property

    Public Property Buffer() As Double
        Get
            Return FBuffer
        End Get
        Set(ByVal value As Double)
            FBuffer = value
        End Set
    End Property

    ''' <summary>
    ''' The public name differs from its backing field FBufferSide, so callers must use BuffideSide
    ''' exactly as spelled.
    ''' </summary>
    Public Property BuffideSide() As Integer
        Get
            Return FBufferSide
        End Get
        Set(ByVal value As Integer)
            FBufferSide = value
        End Set
    End Property
End Class
