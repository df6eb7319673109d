Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BGSDXFCASEDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnINDEX_KEY = New Global.System.Data.DataColumn("INDEX_KEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINDEX_KEY)
            Me.columnCASENO = New Global.System.Data.DataColumn("CASENO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCASENO)
            Me.columnDOWNLOADDATE = New Global.System.Data.DataColumn("DOWNLOADDATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDOWNLOADDATE)
            Me.columnIMPORTDATE = New Global.System.Data.DataColumn("IMPORTDATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMPORTDATE)
            Me.columnCR_DATE = New Global.System.Data.DataColumn("CR_DATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCR_DATE)
            Me.columnUP_DATE = New Global.System.Data.DataColumn("UP_DATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUP_DATE)
            Me.columnOP_USER = New Global.System.Data.DataColumn("OP_USER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOP_USER)
            Me.columnNEEDDOWNLOAD = New Global.System.Data.DataColumn("NEEDDOWNLOAD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNEEDDOWNLOAD)
            Me.columnIMPORTDXF = New Global.System.Data.DataColumn("IMPORTDXF", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMPORTDXF)
            Me.columnCHECKED = New Global.System.Data.DataColumn("CHECKED", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHECKED)
            Me.columnEXIST = New Global.System.Data.DataColumn("EXIST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXIST)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnINDEX_KEY}, true))
            Me.columnINDEX_KEY.AllowDBNull = false
            Me.columnINDEX_KEY.Unique = true
            Me.columnINDEX_KEY.MaxLength = 20
            Me.columnCASENO.MaxLength = 10
            Me.columnDOWNLOADDATE.MaxLength = 7
            Me.columnIMPORTDATE.MaxLength = 7
            Me.columnCR_DATE.MaxLength = 7
            Me.columnUP_DATE.MaxLength = 7
            Me.columnOP_USER.MaxLength = 10
            Me.columnEXIST.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBGSDXFCASERow() As BGSDXFCASERow
            Return CType(Me.NewRow,BGSDXFCASERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BGSDXFCASERow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BGSDXFCASERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BGSDXFCASERowChangedEvent) Is Nothing) Then
                RaiseEvent BGSDXFCASERowChanged(Me, New BGSDXFCASERowChangeEvent(CType(e.Row,BGSDXFCASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BGSDXFCASERowChangingEvent) Is Nothing) Then
                RaiseEvent BGSDXFCASERowChanging(Me, New BGSDXFCASERowChangeEvent(CType(e.Row,BGSDXFCASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BGSDXFCASERowDeletedEvent) Is Nothing) Then
                RaiseEvent BGSDXFCASERowDeleted(Me, New BGSDXFCASERowChangeEvent(CType(e.Row,BGSDXFCASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BGSDXFCASERowDeletingEvent) Is Nothing) Then
                RaiseEvent BGSDXFCASERowDeleting(Me, New BGSDXFCASERowChangeEvent(CType(e.Row,BGSDXFCASERow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBGSDXFCASERow(ByVal row As BGSDXFCASERow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BuildDataSet = New BuildDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BGSDXFCASEDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class BGSDXFLANDDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnINDEX_KEY As Global.System.Data.DataColumn
        
        Private columnPERSON_SEQ As Global.System.Data.DataColumn
        
        Private columnLAND As Global.System.Data.DataColumn
        
        Private columnZON As Global.System.Data.DataColumn
        
        Private columnSECTNO As Global.System.Data.DataColumn
        
        Private columnLANDMON As Global.System.Data.DataColumn
        
        Private columnLANDCHILD As Global.System.Data.DataColumn
        
        Private columnCR_DATE As Global.System.Data.DataColumn
        
        Private columnUP_DATE As Global.System.Data.DataColumn
        
        Private columnOP_USER As Global.System.Data.DataColumn
        
        Private columnEXIST As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BGSDXFLAND"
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
        Public ReadOnly Property INDEX_KEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINDEX_KEY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PERSON_SEQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPERSON_SEQ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LANDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SECTNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECTNO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LANDMONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLANDMON
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LANDCHILDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLANDCHILD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CR_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCR_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UP_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUP_DATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OP_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_USER
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EXISTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXIST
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BGSDXFLANDRow
            Get
                Return CType(Me.Rows(index),BGSDXFLANDRow)
            End Get
        End Property
        
        Public Event BGSDXFLANDRowChanging As BGSDXFLANDRowChangeEventHandler
        
        Public Event BGSDXFLANDRowChanged As BGSDXFLANDRowChangeEventHandler
        
        Public Event BGSDXFLANDRowDeleting As BGSDXFLANDRowChangeEventHandler
        
        Public Event BGSDXFLANDRowDeleted As BGSDXFLANDRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBGSDXFLANDRow(ByVal row As BGSDXFLANDRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBGSDXFLANDRow( _
                    ByVal INDEX_KEY As String,  _
                    ByVal PERSON_SEQ As Short,  _
                    ByVal LAND As String,  _
                    ByVal ZON As String,  _
                    ByVal SECTNO As String,  _
                    ByVal LANDMON As String,  _
                    ByVal LANDCHILD As String,  _
                    ByVal CR_DATE As String,  _
                    ByVal UP_DATE As String,  _
                    ByVal OP_USER As String,  _
                    ByVal EXIST As String) As BGSDXFLANDRow
            Dim rowBGSDXFLANDRow As BGSDXFLANDRow = CType(Me.NewRow,BGSDXFLANDRow)
            Dim columnValuesArray() As Object = New Object() {INDEX_KEY, PERSON_SEQ, LAND, ZON, SECTNO, LANDMON, LANDCHILD, CR_DATE, UP_DATE, OP_USER, EXIST}
            rowBGSDXFLANDRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBGSDXFLANDRow)
            Return rowBGSDXFLANDRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByINDEX_KEYPERSON_SEQ(ByVal INDEX_KEY As String, ByVal PERSON_SEQ As Short) As BGSDXFLANDRow
            Return CType(Me.Rows.Find(New Object() {INDEX_KEY, PERSON_SEQ}),BGSDXFLANDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BGSDXFLANDDataTable = CType(MyBase.Clone,BGSDXFLANDDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BGSDXFLANDDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnINDEX_KEY = MyBase.Columns("INDEX_KEY")
            Me.columnPERSON_SEQ = MyBase.Columns("PERSON_SEQ")
            Me.columnLAND = MyBase.Columns("LAND")
            Me.columnZON = MyBase.Columns("ZON")
            Me.columnSECTNO = MyBase.Columns("SECTNO")
            Me.columnLANDMON = MyBase.Columns("LANDMON")
            Me.columnLANDCHILD = MyBase.Columns("LANDCHILD")
            Me.columnCR_DATE = MyBase.Columns("CR_DATE")
            Me.columnUP_DATE = MyBase.Columns("UP_DATE")
            Me.columnOP_USER = MyBase.Columns("OP_USER")
            Me.columnEXIST = MyBase.Columns("EXIST")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnINDEX_KEY = New Global.System.Data.DataColumn("INDEX_KEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINDEX_KEY)
            Me.columnPERSON_SEQ = New Global.System.Data.DataColumn("PERSON_SEQ", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPERSON_SEQ)
            Me.columnLAND = New Global.System.Data.DataColumn("LAND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAND)
            Me.columnZON = New Global.System.Data.DataColumn("ZON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZON)
            Me.columnSECTNO = New Global.System.Data.DataColumn("SECTNO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSECTNO)
            Me.columnLANDMON = New Global.System.Data.DataColumn("LANDMON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANDMON)
            Me.columnLANDCHILD = New Global.System.Data.DataColumn("LANDCHILD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLANDCHILD)
            Me.columnCR_DATE = New Global.System.Data.DataColumn("CR_DATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCR_DATE)
            Me.columnUP_DATE = New Global.System.Data.DataColumn("UP_DATE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUP_DATE)
            Me.columnOP_USER = New Global.System.Data.DataColumn("OP_USER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOP_USER)
            Me.columnEXIST = New Global.System.Data.DataColumn("EXIST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXIST)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnINDEX_KEY, Me.columnPERSON_SEQ}, true))
            Me.columnINDEX_KEY.AllowDBNull = false
            Me.columnINDEX_KEY.MaxLength = 20
            Me.columnPERSON_SEQ.AllowDBNull = false
            Me.columnLAND.MaxLength = 12
            Me.columnZON.MaxLength = 3
            Me.columnSECTNO.MaxLength = 4
            Me.columnLANDMON.MaxLength = 4
            Me.columnLANDCHILD.MaxLength = 4
            Me.columnCR_DATE.MaxLength = 7
            Me.columnUP_DATE.MaxLength = 7
            Me.columnOP_USER.MaxLength = 10
            Me.columnEXIST.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBGSDXFLANDRow() As BGSDXFLANDRow
            Return CType(Me.NewRow,BGSDXFLANDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BGSDXFLANDRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BGSDXFLANDRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BGSDXFLANDRowChangedEvent) Is Nothing) Then
                RaiseEvent BGSDXFLANDRowChanged(Me, New BGSDXFLANDRowChangeEvent(CType(e.Row,BGSDXFLANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BGSDXFLANDRowChangingEvent) Is Nothing) Then
                RaiseEvent BGSDXFLANDRowChanging(Me, New BGSDXFLANDRowChangeEvent(CType(e.Row,BGSDXFLANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BGSDXFLANDRowDeletedEvent) Is Nothing) Then
                RaiseEvent BGSDXFLANDRowDeleted(Me, New BGSDXFLANDRowChangeEvent(CType(e.Row,BGSDXFLANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BGSDXFLANDRowDeletingEvent) Is Nothing) Then
                RaiseEvent BGSDXFLANDRowDeleting(Me, New BGSDXFLANDRowChangeEvent(CType(e.Row,BGSDXFLANDRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBGSDXFLANDRow(ByVal row As BGSDXFLANDRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BuildDataSet = New BuildDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BGSDXFLANDDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
End Class
