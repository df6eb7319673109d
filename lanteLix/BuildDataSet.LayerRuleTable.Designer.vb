Option Strict Off
Option Explicit On

Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BMSBASEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Named by XmlSchemaProviderAttribute, so XML serialization calls it to describe this
        ''' table. It returns a type that accepts any schema elements plus one diffgram element. It
        ''' also makes sure the dataset schema sits in xs exactly once when an identical copy is
        ''' present.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType

            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new BuildDataSet is built on every call only to read its Namespace and
            ' serializable schema.
            Dim ds As BuildDataSet = New BuildDataSet

            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets the inline schema elements appear
            ' any number of times, including none.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 means exactly one diffgram element is required, since MaxOccurs keeps
            ' its default of 1.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            ' Must equal this class name, because the fixed attribute tells readers which typed
            ' table the element belongs to.
            attribute2.FixedValue = "BMSBASEDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' Empties s2 for each candidate so bytes from a longer schema written
                        ' earlier cannot remain after a shorter one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Equal length is a cheap first test. Schemas of different byte length can
                        ' never match, so the byte loop is skipped for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Compares the two schemas byte by byte and stops at the first
                            ' mismatch. Reaching the end of s1 means every byte matched, because
                            ' the lengths were already equal.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' An identical schema is already in the set, so the type is returned
                            ' without adding it again. A second copy would make the set hold two
                            ' schemas for one target namespace.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on the early Return as well, so both streams are closed on every path
                    ' out of the Try.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Runs when the namespace is absent or no schema in it matched byte for byte. If a
            ' different schema shares the namespace, both stay in the set.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class LAYERRULEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnLAYERNAME As Global.System.Data.DataColumn

        Private columnCLAYERNAME As Global.System.Data.DataColumn

        Private columnLAYERRULE As Global.System.Data.DataColumn

        Private columnREQUIRE As Global.System.Data.DataColumn

        Private columnDATAID As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "LAYERRULE"
            ' BeginInit and EndInit wrap InitClass so the columns and constraint are set up as one
            ' initialisation step.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LAYERNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAYERNAME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CLAYERNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLAYERNAME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LAYERRULEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAYERRULE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property REQUIREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREQUIRE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DATAIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDATAID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LAYERRULERow
            Get
                ' Throws IndexOutOfRangeException when index is below 0 or not less than Count.
                Return CType(Me.Rows(index), LAYERRULERow)
            End Get
        End Property

        Public Event LAYERRULERowChanging As LAYERRULERowChangeEventHandler

        Public Event LAYERRULERowChanged As LAYERRULERowChangeEventHandler

        Public Event LAYERRULERowDeleting As LAYERRULERowChangeEventHandler

        Public Event LAYERRULERowDeleted As LAYERRULERowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddLAYERRULERow(ByVal row As LAYERRULERow)
            ' The row must come from this table's NewRow and must not already be in a table.
            ' Otherwise Rows.Add throws ArgumentException.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddLAYERRULERow(ByVal LAYERNAME As String, ByVal CLAYERNAME As String, ByVal LAYERRULE As Short, ByVal REQUIRE As Boolean) As LAYERRULERow
            Dim rowLAYERRULERow As LAYERRULERow = CType(Me.NewRow, LAYERRULERow)
            ' Values must follow the column order set in InitClass: LAYERNAME, CLAYERNAME,
            ' LAYERRULE, REQUIRE, DATAID. DATAID is passed as Nothing so AutoIncrement fills it
            ' in.
            Dim columnValuesArray() As Object = New Object() {LAYERNAME, CLAYERNAME, LAYERRULE, REQUIRE, Nothing}
            rowLAYERRULERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLAYERRULERow)
            Return rowLAYERRULERow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByDATAID(ByVal DATAID As Integer) As LAYERRULERow
            ' Looks up by primary key and returns Nothing when no row has that DATAID.
            Return CType(Me.Rows.Find(New Object() {DATAID}), LAYERRULERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Overloads Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone creates new column objects. InitVars rebinds the fields so the
            ' clone's properties point at its own columns, not the original's.
            Dim cln As LAYERRULEDataTable = CType(MyBase.Clone, LAYERRULEDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Returning the typed class makes Clone and Copy produce a LAYERRULEDataTable. The
            ' cast in Clone would fail with a plain DataTable.
            Return New LAYERRULEDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Looks up columns by name. If a column of that name is missing, the field becomes
            ' Nothing rather than raising an error here.
            Me.columnLAYERNAME = Me.Columns("LAYERNAME")
            Me.columnCLAYERNAME = Me.Columns("CLAYERNAME")
            Me.columnLAYERRULE = Me.Columns("LAYERRULE")
            Me.columnREQUIRE = Me.Columns("REQUIRE")
            Me.columnDATAID = Me.Columns("DATAID")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnLAYERNAME = New Global.System.Data.DataColumn("LAYERNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLAYERNAME)
            Me.columnCLAYERNAME = New Global.System.Data.DataColumn("CLAYERNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCLAYERNAME)
            Me.columnLAYERRULE = New Global.System.Data.DataColumn("LAYERRULE", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLAYERRULE)
            Me.columnREQUIRE = New Global.System.Data.DataColumn("REQUIRE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnREQUIRE)
            Me.columnDATAID = New Global.System.Data.DataColumn("DATAID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDATAID)
            ' Passing True makes DATAID the primary key, which FindByDATAID relies on. A duplicate
            ' DATAID throws ConstraintException when the row is added.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDATAID}, True))
            ' A LAYERNAME longer than 20 characters, or a CLAYERNAME longer than 50, throws
            ' ArgumentException when assigned.
            Me.columnLAYERNAME.MaxLength = 20
            Me.columnCLAYERNAME.MaxLength = 50
            ' AutoIncrement uses the default seed 0 and step 1. The first added row gets 0, the
            ' next 1, then 2.
            Me.columnDATAID.AutoIncrement = True
            Me.columnDATAID.AllowDBNull = False
            Me.columnDATAID.Unique = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewLAYERRULERow() As LAYERRULERow
            Return CType(Me.NewRow, LAYERRULERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row this table creates is a LAYERRULERow, which the casts in Item,
            ' NewLAYERRULERow and the row events depend on.
            Return New LAYERRULERow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LAYERRULERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handlers run first, then the typed LAYERRULERowChanged event with the same
            ' row and action.
            RaiseEvent LAYERRULERowChanged(Me, New LAYERRULERowChangeEvent(CType(e.Row, LAYERRULERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Raised before the change is applied. An exception thrown by a handler stops the
            ' change.
            RaiseEvent LAYERRULERowChanging(Me, New LAYERRULERowChangeEvent(CType(e.Row, LAYERRULERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LAYERRULERowDeleted(Me, New LAYERRULERowChangeEvent(CType(e.Row, LAYERRULERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LAYERRULERowDeleting(Me, New LAYERRULERowChangeEvent(CType(e.Row, LAYERRULERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveLAYERRULERow(ByVal row As LAYERRULERow)
            ' Removes the row outright, so no row in Deleted state remains to be tracked as a
            ' change.
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Named by XmlSchemaProviderAttribute, so XML serialization calls it to describe this
        ''' table. It adds the dataset schema to xs unless a byte-identical schema is already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            ' Must equal this class name, because the fixed attribute tells readers which typed
            ' table the element belongs to.
            attribute2.FixedValue = "LAYERRULEDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class BMSLANDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' The table name is the element name used when the table is read from or written to
            ' XML.
            Me.TableName = "BMSLAN"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns from serialized data. InitVars then binds
            ' the column fields to them by name.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property INDEX_KEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINDEX_KEY
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property person_seqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperson_seq
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SPOKESMANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSPOKESMAN
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DISTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIST
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SECTIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECTION
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ROAD_NO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnROAD_NO1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ROAD_NO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnROAD_NO2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TOT_AREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOT_AREA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property USE_AREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSE_AREA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property USE_CATEGORY_CODE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSE_CATEGORY_CODE1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property USE_CATEGORY_CODE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSE_CATEGORY_CODE2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CR_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCR_DATE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UP_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUP_DATE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OP_USERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_USER
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property 識別碼Column() As Global.System.Data.DataColumn
            Get
                Return Me.column識別碼
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SECTION_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSECTION_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ROAD_NO1_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROAD_NO1_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ROAD_NO2_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROAD_NO2_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TOT_AREA_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOT_AREA_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property USE_AREA_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSE_AREA_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property USE_CATEGORY_CODE1_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSE_CATEGORY_CODE1_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property USE_CATEGORY_CODE2_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUSE_CATEGORY_CODE2_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DIST_OLDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIST_OLD
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BMSLANRow
            Get
                Return CType(Me.Rows(index), BMSLANRow)
            End Get
        End Property

        Public Event BMSLANRowChanging As BMSLANRowChangeEventHandler

        Public Event BMSLANRowChanged As BMSLANRowChangeEventHandler

        Public Event BMSLANRowDeleting As BMSLANRowChangeEventHandler

        Public Event BMSLANRowDeleted As BMSLANRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddBMSLANRow(ByVal row As BMSLANRow)
            ' The row must come from this table's NewRow and must not already be in a table.
            ' Otherwise Rows.Add throws ArgumentException.
            Me.Rows.Add(row)
        End Sub

    End Class

End Class
