Option Strict Off
Option Explicit On

Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet
    
    Public Partial Class BldcodeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SUB_SEQ1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBldcode.SUB_SEQ1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'Bldcode' 中資料行 'SUB_SEQ1' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBldcode.SUB_SEQ1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODE_DESC() As String
            Get
                Try 
                    Return CType(Me(Me.tableBldcode.CODE_DESCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'Bldcode' 中資料行 'CODE_DESC' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBldcode.CODE_DESCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MARK() As String
            Get
                Try 
                    Return CType(Me(Me.tableBldcode.MARKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'Bldcode' 中資料行 'MARK' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBldcode.MARKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODE_TYPENull() As Boolean
            Return Me.IsNull(Me.tableBldcode.CODE_TYPEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODE_TYPENull()
            Me(Me.tableBldcode.CODE_TYPEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODE_SEQNull() As Boolean
            Return Me.IsNull(Me.tableBldcode.CODE_SEQColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODE_SEQNull()
            Me(Me.tableBldcode.CODE_SEQColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSUB_SEQNull() As Boolean
            Return Me.IsNull(Me.tableBldcode.SUB_SEQColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSUB_SEQNull()
            Me(Me.tableBldcode.SUB_SEQColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSUB_SEQ1Null() As Boolean
            Return Me.IsNull(Me.tableBldcode.SUB_SEQ1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSUB_SEQ1Null()
            Me(Me.tableBldcode.SUB_SEQ1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCODE_DESCNull() As Boolean
            Return Me.IsNull(Me.tableBldcode.CODE_DESCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCODE_DESCNull()
            Me(Me.tableBldcode.CODE_DESCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMARKNull() As Boolean
            Return Me.IsNull(Me.tableBldcode.MARKColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMARKNull()
            Me(Me.tableBldcode.MARKColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BMSBASERow
        Inherits Global.System.Data.DataRow
        
        Private tableBMSBASE As BMSBASEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBMSBASE = CType(Me.Table,BMSBASEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INDEX_KEY() As String
            Get
                Return CType(Me(Me.tableBMSBASE.INDEX_KEYColumn),String)
            End Get
            Set
                Me(Me.tableBMSBASE.INDEX_KEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BMPAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSBASE.BMPASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSBASE' 中資料行 'BMPAS' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSBASE.BMPASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BUILDING_NAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSBASE.BUILDING_NAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSBASE' 中資料行 'BUILDING_NAME' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSBASE.BUILDING_NAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FILENAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSBASE.FILENAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSBASE' 中資料行 'FILENAME' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSBASE.FILENAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Last_Modify() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSBASE.Last_ModifyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSBASE' 中資料行 'Last_Modify' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSBASE.Last_ModifyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GOV() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSBASE.GOVColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSBASE' 中資料行 'GOV' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSBASE.GOVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBMPASNull() As Boolean
            Return Me.IsNull(Me.tableBMSBASE.BMPASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBMPASNull()
            Me(Me.tableBMSBASE.BMPASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBUILDING_NAMENull() As Boolean
            Return Me.IsNull(Me.tableBMSBASE.BUILDING_NAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBUILDING_NAMENull()
            Me(Me.tableBMSBASE.BUILDING_NAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFILENAMENull() As Boolean
            Return Me.IsNull(Me.tableBMSBASE.FILENAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFILENAMENull()
            Me(Me.tableBMSBASE.FILENAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLast_ModifyNull() As Boolean
            Return Me.IsNull(Me.tableBMSBASE.Last_ModifyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLast_ModifyNull()
            Me(Me.tableBMSBASE.Last_ModifyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGOVNull() As Boolean
            Return Me.IsNull(Me.tableBMSBASE.GOVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGOVNull()
            Me(Me.tableBMSBASE.GOVColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LAYERRULERow
        Inherits Global.System.Data.DataRow
        
        Private tableLAYERRULE As LAYERRULEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLAYERRULE = CType(Me.Table,LAYERRULEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAYERNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLAYERRULE.LAYERNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERRULE' 中資料行 'LAYERNAME' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERRULE.LAYERNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CLAYERNAME() As String
            Get
                Try 
                    Return CType(Me(Me.tableLAYERRULE.CLAYERNAMEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERRULE' 中資料行 'CLAYERNAME' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERRULE.CLAYERNAMEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAYERRULE() As Short
            Get
                Try 
                    Return CType(Me(Me.tableLAYERRULE.LAYERRULEColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERRULE' 中資料行 'LAYERRULE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERRULE.LAYERRULEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property REQUIRE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLAYERRULE.REQUIREColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'LAYERRULE' 中資料行 'REQUIRE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableLAYERRULE.REQUIREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DATAID() As Integer
            Get
                Return CType(Me(Me.tableLAYERRULE.DATAIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLAYERRULE.DATAIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAYERNAMENull() As Boolean
            Return Me.IsNull(Me.tableLAYERRULE.LAYERNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAYERNAMENull()
            Me(Me.tableLAYERRULE.LAYERNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCLAYERNAMENull() As Boolean
            Return Me.IsNull(Me.tableLAYERRULE.CLAYERNAMEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCLAYERNAMENull()
            Me(Me.tableLAYERRULE.CLAYERNAMEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAYERRULENull() As Boolean
            Return Me.IsNull(Me.tableLAYERRULE.LAYERRULEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAYERRULENull()
            Me(Me.tableLAYERRULE.LAYERRULEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsREQUIRENull() As Boolean
            Return Me.IsNull(Me.tableLAYERRULE.REQUIREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetREQUIRENull()
            Me(Me.tableLAYERRULE.REQUIREColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BMSLANRow
        Inherits Global.System.Data.DataRow
        
        Private tableBMSLAN As BMSLANDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBMSLAN = CType(Me.Table,BMSLANDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INDEX_KEY() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.INDEX_KEYColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'INDEX_KEY' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.INDEX_KEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property person_seq() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.person_seqColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'person_seq' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.person_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SPOKESMAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.SPOKESMANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'SPOKESMAN' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.SPOKESMANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DIST() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.DISTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'DIST' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.DISTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SECTION() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.SECTIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'SECTION' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.SECTIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROAD_NO1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.ROAD_NO1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'ROAD_NO1' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.ROAD_NO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROAD_NO2() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.ROAD_NO2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'ROAD_NO2' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.ROAD_NO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOT_AREA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.TOT_AREAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'TOT_AREA' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.TOT_AREAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USE_AREA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.USE_AREAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'USE_AREA' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.USE_AREAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USE_CATEGORY_CODE1() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.USE_CATEGORY_CODE1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'USE_CATEGORY_CODE1' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.USE_CATEGORY_CODE1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USE_CATEGORY_CODE2() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.USE_CATEGORY_CODE2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'USE_CATEGORY_CODE2' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.USE_CATEGORY_CODE2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CR_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.CR_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'CR_DATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.CR_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UP_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.UP_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'UP_DATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.UP_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OP_USER() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.OP_USERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'OP_USER' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.OP_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property 識別碼() As Integer
            Get
                Return CType(Me(Me.tableBMSLAN.識別碼Column),Integer)
            End Get
            Set
                Me(Me.tableBMSLAN.識別碼Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SECTION_OLD() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.SECTION_OLDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'SECTION_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.SECTION_OLDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROAD_NO1_OLD() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.ROAD_NO1_OLDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'ROAD_NO1_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.ROAD_NO1_OLDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ROAD_NO2_OLD() As String
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.ROAD_NO2_OLDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'ROAD_NO2_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.ROAD_NO2_OLDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOT_AREA_OLD() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.TOT_AREA_OLDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'TOT_AREA_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.TOT_AREA_OLDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USE_AREA_OLD() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBMSLAN.USE_AREA_OLDColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BMSLAN' 中資料行 'USE_AREA_OLD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBMSLAN.USE_AREA_OLDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
