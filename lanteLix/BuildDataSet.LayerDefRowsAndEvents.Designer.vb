Option Strict Off
Option Explicit On

Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub BGSDXFCASERowChangeEventHandler(ByVal sender As Object, ByVal e As BGSDXFCASERowChangeEvent)
    
    Public Delegate Sub BGSDXFLANDRowChangeEventHandler(ByVal sender As Object, ByVal e As BGSDXFLANDRowChangeEvent)
    
    Public Delegate Sub BldcodeRowChangeEventHandler(ByVal sender As Object, ByVal e As BldcodeRowChangeEvent)
    
    Public Delegate Sub BMSBASERowChangeEventHandler(ByVal sender As Object, ByVal e As BMSBASERowChangeEvent)
    
    Public Delegate Sub LAYERRULERowChangeEventHandler(ByVal sender As Object, ByVal e As LAYERRULERowChangeEvent)
    
    Public Delegate Sub BMSLANRowChangeEventHandler(ByVal sender As Object, ByVal e As BMSLANRowChangeEvent)
    
    Public Delegate Sub LAYERDEFRowChangeEventHandler(ByVal sender As Object, ByVal e As LAYERDEFRowChangeEvent)
    
    Partial Public Class BMSLANRow
        Inherits Global.System.Data.DataRow
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USE_CATEGORY_CODE1_OLD() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.USE_CATEGORY_CODE1_OLDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'USE_CATEGORY_CODE1_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.USE_CATEGORY_CODE1_OLDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USE_CATEGORY_CODE2_OLD() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.USE_CATEGORY_CODE2_OLDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'USE_CATEGORY_CODE2_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.USE_CATEGORY_CODE2_OLDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DIST_OLD() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.DIST_OLDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'DIST_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.DIST_OLDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsINDEX_KEYNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.INDEX_KEYColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetINDEX_KEYNull()
            Me(Me.tableBMSLAN.INDEX_KEYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isperson_seqNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.person_seqColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setperson_seqNull()
            Me(Me.tableBMSLAN.person_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSPOKESMANNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.SPOKESMANColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSPOKESMANNull()
            Me(Me.tableBMSLAN.SPOKESMANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDISTNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.DISTColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDISTNull()
            Me(Me.tableBMSLAN.DISTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSECTIONNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.SECTIONColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSECTIONNull()
            Me(Me.tableBMSLAN.SECTIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROAD_NO1Null() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.ROAD_NO1Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROAD_NO1Null()
            Me(Me.tableBMSLAN.ROAD_NO1Column) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROAD_NO2Null() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.ROAD_NO2Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROAD_NO2Null()
            Me(Me.tableBMSLAN.ROAD_NO2Column) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOT_AREANull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.TOT_AREAColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOT_AREANull()
            Me(Me.tableBMSLAN.TOT_AREAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSE_AREANull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.USE_AREAColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSE_AREANull()
            Me(Me.tableBMSLAN.USE_AREAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSE_CATEGORY_CODE1Null() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.USE_CATEGORY_CODE1Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSE_CATEGORY_CODE1Null()
            Me(Me.tableBMSLAN.USE_CATEGORY_CODE1Column) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSE_CATEGORY_CODE2Null() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.USE_CATEGORY_CODE2Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSE_CATEGORY_CODE2Null()
            Me(Me.tableBMSLAN.USE_CATEGORY_CODE2Column) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCR_DATENull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.CR_DATEColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCR_DATENull()
            Me(Me.tableBMSLAN.CR_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUP_DATENull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.UP_DATEColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUP_DATENull()
            Me(Me.tableBMSLAN.UP_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOP_USERNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.OP_USERColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOP_USERNull()
            Me(Me.tableBMSLAN.OP_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSECTION_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.SECTION_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSECTION_OLDNull()
            Me(Me.tableBMSLAN.SECTION_OLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROAD_NO1_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.ROAD_NO1_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROAD_NO1_OLDNull()
            Me(Me.tableBMSLAN.ROAD_NO1_OLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsROAD_NO2_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.ROAD_NO2_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetROAD_NO2_OLDNull()
            Me(Me.tableBMSLAN.ROAD_NO2_OLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOT_AREA_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.TOT_AREA_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOT_AREA_OLDNull()
            Me(Me.tableBMSLAN.TOT_AREA_OLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSE_AREA_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.USE_AREA_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSE_AREA_OLDNull()
            Me(Me.tableBMSLAN.USE_AREA_OLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSE_CATEGORY_CODE1_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.USE_CATEGORY_CODE1_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSE_CATEGORY_CODE1_OLDNull()
            Me(Me.tableBMSLAN.USE_CATEGORY_CODE1_OLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSE_CATEGORY_CODE2_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.USE_CATEGORY_CODE2_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSE_CATEGORY_CODE2_OLDNull()
            Me(Me.tableBMSLAN.USE_CATEGORY_CODE2_OLDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDIST_OLDNull() As Boolean
            Return Me.IsNull(Me.tableBMSLAN.DIST_OLDColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDIST_OLDNull()
            Me(Me.tableBMSLAN.DIST_OLDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LAYERDEFRow
        Inherits Global.System.Data.DataRow
        
        Private tableLAYERDEF As LAYERDEFDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLAYERDEF = CType(Me.Table,LAYERDEFDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAYERID() As Integer
            Get
                Return CType(Me(Me.tableLAYERDEF.LAYERIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLAYERDEF.LAYERIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAYERNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLAYERDEF.LAYERNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERDEF' 中資料行 'LAYERNAME' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERDEF.LAYERNAMEColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAYERSEQ() As Short
            Get
                Try 
                    Return CType(Me(Me.tableLAYERDEF.LAYERSEQColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERDEF' 中資料行 'LAYERSEQ' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERDEF.LAYERSEQColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _PUBLIC() As String
            Get
                Try 
                    Return CType(Me(Me.tableLAYERDEF.PUBLICColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERDEF' 中資料行 'PUBLIC' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERDEF.PUBLICColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableLAYERDEF.PASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERDEF' 中資料行 'PAS' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERDEF.PASColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SHPNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLAYERDEF.SHPNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERDEF' 中資料行 'SHPNAME' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERDEF.SHPNAMEColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAYERNAMENull() As Boolean
            Return Me.IsNull(Me.tableLAYERDEF.LAYERNAMEColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAYERNAMENull()
            Me(Me.tableLAYERDEF.LAYERNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAYERSEQNull() As Boolean
            Return Me.IsNull(Me.tableLAYERDEF.LAYERSEQColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAYERSEQNull()
            Me(Me.tableLAYERDEF.LAYERSEQColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_PUBLICNull() As Boolean
            Return Me.IsNull(Me.tableLAYERDEF.PUBLICColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_PUBLICNull()
            Me(Me.tableLAYERDEF.PUBLICColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPASNull() As Boolean
            Return Me.IsNull(Me.tableLAYERDEF.PASColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPASNull()
            Me(Me.tableLAYERDEF.PASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSHPNAMENull() As Boolean
            Return Me.IsNull(Me.tableLAYERDEF.SHPNAMEColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSHPNAMENull()
            Me(Me.tableLAYERDEF.SHPNAMEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BGSDXFCASERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BGSDXFCASERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BGSDXFCASERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BGSDXFCASERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BGSDXFLANDRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BGSDXFLANDRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BGSDXFLANDRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BGSDXFLANDRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BldcodeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BldcodeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BldcodeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BldcodeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BMSBASERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BMSBASERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BMSBASERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BMSBASERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LAYERRULERowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LAYERRULERow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LAYERRULERow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LAYERRULERow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BMSLANRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BMSLANRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BMSLANRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BMSLANRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LAYERDEFRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LAYERDEFRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LAYERDEFRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LAYERDEFRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
