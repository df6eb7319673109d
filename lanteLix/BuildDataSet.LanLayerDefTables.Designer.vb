Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class BMSLANDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnINDEX_KEY As Global.System.Data.DataColumn
        
        Private columnperson_seq As Global.System.Data.DataColumn
        
        Private columnSPOKESMAN As Global.System.Data.DataColumn
        
        Private columnDIST As Global.System.Data.DataColumn
        
        Private columnSECTION As Global.System.Data.DataColumn
        
        Private columnROAD_NO1 As Global.System.Data.DataColumn
        
        Private columnROAD_NO2 As Global.System.Data.DataColumn
        
        Private columnTOT_AREA As Global.System.Data.DataColumn
        
        Private columnUSE_AREA As Global.System.Data.DataColumn
        
        Private columnUSE_CATEGORY_CODE1 As Global.System.Data.DataColumn
        
        Private columnUSE_CATEGORY_CODE2 As Global.System.Data.DataColumn
        
        Private columnCR_DATE As Global.System.Data.DataColumn
        
        Private columnUP_DATE As Global.System.Data.DataColumn
        
        Private columnOP_USER As Global.System.Data.DataColumn
        
        Private column識別碼 As Global.System.Data.DataColumn
        
        Private columnSECTION_OLD As Global.System.Data.DataColumn
        
        Private columnROAD_NO1_OLD As Global.System.Data.DataColumn
        
        Private columnROAD_NO2_OLD As Global.System.Data.DataColumn
        
        Private columnTOT_AREA_OLD As Global.System.Data.DataColumn
        
        Private columnUSE_AREA_OLD As Global.System.Data.DataColumn
        
        Private columnUSE_CATEGORY_CODE1_OLD As Global.System.Data.DataColumn
        
        Private columnUSE_CATEGORY_CODE2_OLD As Global.System.Data.DataColumn
        
        Private columnDIST_OLD As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBMSLANRow(ByVal INDEX_KEY As String, ByVal person_seq As Double, ByVal SPOKESMAN As String, ByVal DIST As String, ByVal SECTION As String, ByVal ROAD_NO1 As String, ByVal ROAD_NO2 As String, ByVal TOT_AREA As Double, ByVal USE_AREA As Double, ByVal USE_CATEGORY_CODE1 As String, ByVal USE_CATEGORY_CODE2 As String, ByVal CR_DATE As String, ByVal UP_DATE As String, ByVal OP_USER As String, ByVal SECTION_OLD As String, ByVal ROAD_NO1_OLD As String, ByVal ROAD_NO2_OLD As String, ByVal TOT_AREA_OLD As Double, ByVal USE_AREA_OLD As Double, ByVal USE_CATEGORY_CODE1_OLD As String, ByVal USE_CATEGORY_CODE2_OLD As String, ByVal DIST_OLD As String) As BMSLANRow
            Dim rowBMSLANRow As BMSLANRow = CType(Me.NewRow,BMSLANRow)
            Dim columnValuesArray() As Object = New Object() {INDEX_KEY, person_seq, SPOKESMAN, DIST, SECTION, ROAD_NO1, ROAD_NO2, TOT_AREA, USE_AREA, USE_CATEGORY_CODE1, USE_CATEGORY_CODE2, CR_DATE, UP_DATE, OP_USER, Nothing, SECTION_OLD, ROAD_NO1_OLD, ROAD_NO2_OLD, TOT_AREA_OLD, USE_AREA_OLD, USE_CATEGORY_CODE1_OLD, USE_CATEGORY_CODE2_OLD, DIST_OLD}
            rowBMSLANRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBMSLANRow)
            Return rowBMSLANRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBy識別碼(ByVal 識別碼 As Integer) As BMSLANRow
            Return CType(Me.Rows.Find(New Object() {識別碼}),BMSLANRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BMSLANDataTable = CType(MyBase.Clone,BMSLANDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BMSLANDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnINDEX_KEY = MyBase.Columns("INDEX_KEY")
            Me.columnperson_seq = MyBase.Columns("person_seq")
            Me.columnSPOKESMAN = MyBase.Columns("SPOKESMAN")
            Me.columnDIST = MyBase.Columns("DIST")
            Me.columnSECTION = MyBase.Columns("SECTION")
            Me.columnROAD_NO1 = MyBase.Columns("ROAD_NO1")
            Me.columnROAD_NO2 = MyBase.Columns("ROAD_NO2")
            Me.columnTOT_AREA = MyBase.Columns("TOT_AREA")
            Me.columnUSE_AREA = MyBase.Columns("USE_AREA")
            Me.columnUSE_CATEGORY_CODE1 = MyBase.Columns("USE_CATEGORY_CODE1")
            Me.columnUSE_CATEGORY_CODE2 = MyBase.Columns("USE_CATEGORY_CODE2")
            Me.columnCR_DATE = MyBase.Columns("CR_DATE")
            Me.columnUP_DATE = MyBase.Columns("UP_DATE")
            Me.columnOP_USER = MyBase.Columns("OP_USER")
            Me.column識別碼 = MyBase.Columns("識別碼")
            Me.columnSECTION_OLD = MyBase.Columns("SECTION_OLD")
            Me.columnROAD_NO1_OLD = MyBase.Columns("ROAD_NO1_OLD")
            Me.columnROAD_NO2_OLD = MyBase.Columns("ROAD_NO2_OLD")
            Me.columnTOT_AREA_OLD = MyBase.Columns("TOT_AREA_OLD")
            Me.columnUSE_AREA_OLD = MyBase.Columns("USE_AREA_OLD")
            Me.columnUSE_CATEGORY_CODE1_OLD = MyBase.Columns("USE_CATEGORY_CODE1_OLD")
            Me.columnUSE_CATEGORY_CODE2_OLD = MyBase.Columns("USE_CATEGORY_CODE2_OLD")
            Me.columnDIST_OLD = MyBase.Columns("DIST_OLD")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnINDEX_KEY = New Global.System.Data.DataColumn("INDEX_KEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINDEX_KEY)
            Me.columnperson_seq = New Global.System.Data.DataColumn("person_seq", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperson_seq)
            Me.columnSPOKESMAN = New Global.System.Data.DataColumn("SPOKESMAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSPOKESMAN)
            Me.columnDIST = New Global.System.Data.DataColumn("DIST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIST)
            Me.columnSECTION = New Global.System.Data.DataColumn("SECTION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECTION)
            Me.columnROAD_NO1 = New Global.System.Data.DataColumn("ROAD_NO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROAD_NO1)
            Me.columnROAD_NO2 = New Global.System.Data.DataColumn("ROAD_NO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROAD_NO2)
            Me.columnTOT_AREA = New Global.System.Data.DataColumn("TOT_AREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_AREA)
            Me.columnUSE_AREA = New Global.System.Data.DataColumn("USE_AREA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSE_AREA)
            Me.columnUSE_CATEGORY_CODE1 = New Global.System.Data.DataColumn("USE_CATEGORY_CODE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSE_CATEGORY_CODE1)
            Me.columnUSE_CATEGORY_CODE2 = New Global.System.Data.DataColumn("USE_CATEGORY_CODE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSE_CATEGORY_CODE2)
            Me.columnCR_DATE = New Global.System.Data.DataColumn("CR_DATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCR_DATE)
            Me.columnUP_DATE = New Global.System.Data.DataColumn("UP_DATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUP_DATE)
            Me.columnOP_USER = New Global.System.Data.DataColumn("OP_USER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOP_USER)
            Me.column識別碼 = New Global.System.Data.DataColumn("識別碼", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column識別碼)
            Me.columnSECTION_OLD = New Global.System.Data.DataColumn("SECTION_OLD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECTION_OLD)
            Me.columnROAD_NO1_OLD = New Global.System.Data.DataColumn("ROAD_NO1_OLD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROAD_NO1_OLD)
            Me.columnROAD_NO2_OLD = New Global.System.Data.DataColumn("ROAD_NO2_OLD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnROAD_NO2_OLD)
            Me.columnTOT_AREA_OLD = New Global.System.Data.DataColumn("TOT_AREA_OLD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOT_AREA_OLD)
            Me.columnUSE_AREA_OLD = New Global.System.Data.DataColumn("USE_AREA_OLD", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSE_AREA_OLD)
            Me.columnUSE_CATEGORY_CODE1_OLD = New Global.System.Data.DataColumn("USE_CATEGORY_CODE1_OLD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSE_CATEGORY_CODE1_OLD)
            Me.columnUSE_CATEGORY_CODE2_OLD = New Global.System.Data.DataColumn("USE_CATEGORY_CODE2_OLD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSE_CATEGORY_CODE2_OLD)
            Me.columnDIST_OLD = New Global.System.Data.DataColumn("DIST_OLD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIST_OLD)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.column識別碼}, true))
            Me.columnINDEX_KEY.MaxLength = 20
            Me.columnSPOKESMAN.MaxLength = 1
            Me.columnDIST.MaxLength = 3
            Me.columnSECTION.MaxLength = 4
            Me.columnROAD_NO1.MaxLength = 4
            Me.columnROAD_NO2.MaxLength = 4
            Me.columnUSE_CATEGORY_CODE1.MaxLength = 4
            Me.columnUSE_CATEGORY_CODE2.MaxLength = 4
            Me.columnCR_DATE.MaxLength = 7
            Me.columnUP_DATE.MaxLength = 7
            Me.columnOP_USER.MaxLength = 10
            Me.column識別碼.AutoIncrement = true
            Me.column識別碼.AllowDBNull = false
            Me.column識別碼.Unique = true
            Me.columnSECTION_OLD.MaxLength = 4
            Me.columnROAD_NO1_OLD.MaxLength = 4
            Me.columnROAD_NO2_OLD.MaxLength = 4
            Me.columnUSE_CATEGORY_CODE1_OLD.MaxLength = 4
            Me.columnUSE_CATEGORY_CODE2_OLD.MaxLength = 4
            Me.columnDIST_OLD.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBMSLANRow() As BMSLANRow
            Return CType(Me.NewRow,BMSLANRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BMSLANRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BMSLANRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BMSLANRowChangedEvent) Is Nothing) Then
                RaiseEvent BMSLANRowChanged(Me, New BMSLANRowChangeEvent(CType(e.Row,BMSLANRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BMSLANRowChangingEvent) Is Nothing) Then
                RaiseEvent BMSLANRowChanging(Me, New BMSLANRowChangeEvent(CType(e.Row,BMSLANRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BMSLANRowDeletedEvent) Is Nothing) Then
                RaiseEvent BMSLANRowDeleted(Me, New BMSLANRowChangeEvent(CType(e.Row,BMSLANRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BMSLANRowDeletingEvent) Is Nothing) Then
                RaiseEvent BMSLANRowDeleting(Me, New BMSLANRowChangeEvent(CType(e.Row,BMSLANRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBMSLANRow(ByVal row As BMSLANRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BuildDataSet = New BuildDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BMSLANDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LAYERDEFDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLAYERID As Global.System.Data.DataColumn
        
        Private columnLAYERNAME As Global.System.Data.DataColumn
        
        Private columnLAYERSEQ As Global.System.Data.DataColumn
        
        Private columnPUBLIC As Global.System.Data.DataColumn
        
        Private columnPAS As Global.System.Data.DataColumn
        
        Private columnSHPNAME As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LAYERDEF"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAYERIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAYERID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAYERNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAYERNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAYERSEQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAYERSEQ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PUBLICColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPUBLIC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SHPNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSHPNAME
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LAYERDEFRow
            Get
                Return CType(Me.Rows(index),LAYERDEFRow)
            End Get
        End Property
        
        Public Event LAYERDEFRowChanging As LAYERDEFRowChangeEventHandler
        
        Public Event LAYERDEFRowChanged As LAYERDEFRowChangeEventHandler
        
        Public Event LAYERDEFRowDeleting As LAYERDEFRowChangeEventHandler
        
        Public Event LAYERDEFRowDeleted As LAYERDEFRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLAYERDEFRow(ByVal row As LAYERDEFRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLAYERDEFRow(ByVal LAYERNAME As String, ByVal LAYERSEQ As Short, ByVal _PUBLIC As String, ByVal PAS As String, ByVal SHPNAME As String) As LAYERDEFRow
            Dim rowLAYERDEFRow As LAYERDEFRow = CType(Me.NewRow,LAYERDEFRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, LAYERNAME, LAYERSEQ, _PUBLIC, PAS, SHPNAME}
            rowLAYERDEFRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLAYERDEFRow)
            Return rowLAYERDEFRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByLAYERID(ByVal LAYERID As Integer) As LAYERDEFRow
            Return CType(Me.Rows.Find(New Object() {LAYERID}),LAYERDEFRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LAYERDEFDataTable = CType(MyBase.Clone,LAYERDEFDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LAYERDEFDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLAYERID = MyBase.Columns("LAYERID")
            Me.columnLAYERNAME = MyBase.Columns("LAYERNAME")
            Me.columnLAYERSEQ = MyBase.Columns("LAYERSEQ")
            Me.columnPUBLIC = MyBase.Columns("PUBLIC")
            Me.columnPAS = MyBase.Columns("PAS")
            Me.columnSHPNAME = MyBase.Columns("SHPNAME")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLAYERID = New Global.System.Data.DataColumn("LAYERID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAYERID)
            Me.columnLAYERNAME = New Global.System.Data.DataColumn("LAYERNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAYERNAME)
            Me.columnLAYERSEQ = New Global.System.Data.DataColumn("LAYERSEQ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAYERSEQ)
            Me.columnPUBLIC = New Global.System.Data.DataColumn("PUBLIC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnPUBLIC.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "PUBLICColumn")
            Me.columnPUBLIC.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnPUBLIC")
            Me.columnPUBLIC.ExtendedProperties.Add("Generator_UserColumnName", "PUBLIC")
            MyBase.Columns.Add(Me.columnPUBLIC)
            Me.columnPAS = New Global.System.Data.DataColumn("PAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAS)
            Me.columnSHPNAME = New Global.System.Data.DataColumn("SHPNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHPNAME)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLAYERID}, true))
            Me.columnLAYERID.AutoIncrement = true
            Me.columnLAYERID.AllowDBNull = false
            Me.columnLAYERID.Unique = true
            Me.columnLAYERNAME.MaxLength = 50
            Me.columnPUBLIC.MaxLength = 1
            Me.columnPAS.MaxLength = 3
            Me.columnSHPNAME.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLAYERDEFRow() As LAYERDEFRow
            Return CType(Me.NewRow,LAYERDEFRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LAYERDEFRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LAYERDEFRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LAYERDEFRowChangedEvent) Is Nothing) Then
                RaiseEvent LAYERDEFRowChanged(Me, New LAYERDEFRowChangeEvent(CType(e.Row,LAYERDEFRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LAYERDEFRowChangingEvent) Is Nothing) Then
                RaiseEvent LAYERDEFRowChanging(Me, New LAYERDEFRowChangeEvent(CType(e.Row,LAYERDEFRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LAYERDEFRowDeletedEvent) Is Nothing) Then
                RaiseEvent LAYERDEFRowDeleted(Me, New LAYERDEFRowChangeEvent(CType(e.Row,LAYERDEFRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LAYERDEFRowDeletingEvent) Is Nothing) Then
                RaiseEvent LAYERDEFRowDeleting(Me, New LAYERDEFRowChangeEvent(CType(e.Row,LAYERDEFRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
