Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet

    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class BldcodeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnCODE_TYPE As Global.System.Data.DataColumn

        Private columnCODE_SEQ As Global.System.Data.DataColumn

        Private columnSUB_SEQ As Global.System.Data.DataColumn

        Private columnSUB_SEQ1 As Global.System.Data.DataColumn

        Private columnCODE_DESC As Global.System.Data.DataColumn

        Private columnMARK As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Bldcode"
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
        Public ReadOnly Property CODE_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODE_TYPE
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CODE_SEQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODE_SEQ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SUB_SEQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUB_SEQ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SUB_SEQ1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUB_SEQ1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CODE_DESCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODE_DESC
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MARKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMARK
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BldcodeRow
            Get
                Return CType(Me.Rows(index), BldcodeRow)
            End Get
        End Property

        Public Event BldcodeRowChanging As BldcodeRowChangeEventHandler

        Public Event BldcodeRowChanged As BldcodeRowChangeEventHandler

        Public Event BldcodeRowDeleting As BldcodeRowChangeEventHandler

        Public Event BldcodeRowDeleted As BldcodeRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddBldcodeRow(ByVal row As BldcodeRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddBldcodeRow(ByVal CODE_TYPE As String, ByVal CODE_SEQ As String, ByVal SUB_SEQ As String, ByVal SUB_SEQ1 As String, ByVal CODE_DESC As String, ByVal MARK As String) As BldcodeRow
            Dim rowBldcodeRow As BldcodeRow = CType(Me.NewRow, BldcodeRow)
            Dim columnValuesArray() As Object = New Object() {CODE_TYPE, CODE_SEQ, SUB_SEQ, SUB_SEQ1, CODE_DESC, MARK}
            rowBldcodeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBldcodeRow)
            Return rowBldcodeRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BldcodeDataTable = CType(MyBase.Clone, BldcodeDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BldcodeDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnCODE_TYPE = Me.Columns("CODE_TYPE")
            Me.columnCODE_SEQ = Me.Columns("CODE_SEQ")
            Me.columnSUB_SEQ = Me.Columns("SUB_SEQ")
            Me.columnSUB_SEQ1 = Me.Columns("SUB_SEQ1")
            Me.columnCODE_DESC = Me.Columns("CODE_DESC")
            Me.columnMARK = Me.Columns("MARK")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnCODE_TYPE = New Global.System.Data.DataColumn("CODE_TYPE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCODE_TYPE)
            Me.columnCODE_SEQ = New Global.System.Data.DataColumn("CODE_SEQ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCODE_SEQ)
            Me.columnSUB_SEQ = New Global.System.Data.DataColumn("SUB_SEQ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSUB_SEQ)
            Me.columnSUB_SEQ1 = New Global.System.Data.DataColumn("SUB_SEQ1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSUB_SEQ1)
            Me.columnCODE_DESC = New Global.System.Data.DataColumn("CODE_DESC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCODE_DESC)
            Me.columnMARK = New Global.System.Data.DataColumn("MARK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMARK)
            Me.columnCODE_TYPE.MaxLength = 6
            Me.columnCODE_SEQ.MaxLength = 6
            Me.columnSUB_SEQ.MaxLength = 20
            Me.columnSUB_SEQ1.MaxLength = 4
            Me.columnCODE_DESC.MaxLength = 254
            Me.columnMARK.MaxLength = 254
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewBldcodeRow() As BldcodeRow
            Return CType(Me.NewRow, BldcodeRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BldcodeRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BldcodeRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BldcodeRowChanged(Me, New BldcodeRowChangeEvent(CType(e.Row, BldcodeRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BldcodeRowChanging(Me, New BldcodeRowChangeEvent(CType(e.Row, BldcodeRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BldcodeRowDeleted(Me, New BldcodeRowChangeEvent(CType(e.Row, BldcodeRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BldcodeRowDeleting(Me, New BldcodeRowChangeEvent(CType(e.Row, BldcodeRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveBldcodeRow(ByVal row As BldcodeRow)
            Me.Rows.Remove(row)
        End Sub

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
            attribute2.FixedValue = "BldcodeDataTable"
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
    Partial Public Class BMSBASEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnINDEX_KEY As Global.System.Data.DataColumn

        Private columnBMPAS As Global.System.Data.DataColumn

        Private columnBUILDING_NAME As Global.System.Data.DataColumn

        Private columnFILENAME As Global.System.Data.DataColumn

        Private columnLast_Modify As Global.System.Data.DataColumn

        Private columnGOV As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "BMSBASE"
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
        Public ReadOnly Property INDEX_KEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINDEX_KEY
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BMPASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBMPAS
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property BUILDING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUILDING_NAME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FILENAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFILENAME
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Last_ModifyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLast_Modify
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property GOVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGOV
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BMSBASERow
            Get
                Return CType(Me.Rows(index), BMSBASERow)
            End Get
        End Property

        Public Event BMSBASERowChanging As BMSBASERowChangeEventHandler

        Public Event BMSBASERowChanged As BMSBASERowChangeEventHandler

        Public Event BMSBASERowDeleting As BMSBASERowChangeEventHandler

        Public Event BMSBASERowDeleted As BMSBASERowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddBMSBASERow(ByVal row As BMSBASERow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddBMSBASERow(ByVal INDEX_KEY As String, ByVal BMPAS As String, ByVal BUILDING_NAME As String, ByVal FILENAME As String, ByVal Last_Modify As String, ByVal GOV As String) As BMSBASERow
            Dim rowBMSBASERow As BMSBASERow = CType(Me.NewRow, BMSBASERow)
            Dim columnValuesArray() As Object = New Object() {INDEX_KEY, BMPAS, BUILDING_NAME, FILENAME, Last_Modify, GOV}
            rowBMSBASERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBMSBASERow)
            Return rowBMSBASERow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByINDEX_KEY(ByVal INDEX_KEY As String) As BMSBASERow
            Return CType(Me.Rows.Find(New Object() {INDEX_KEY}), BMSBASERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BMSBASEDataTable = CType(MyBase.Clone, BMSBASEDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BMSBASEDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnINDEX_KEY = Me.Columns("INDEX_KEY")
            Me.columnBMPAS = Me.Columns("BMPAS")
            Me.columnBUILDING_NAME = Me.Columns("BUILDING_NAME")
            Me.columnFILENAME = Me.Columns("FILENAME")
            Me.columnLast_Modify = Me.Columns("Last_Modify")
            Me.columnGOV = Me.Columns("GOV")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnINDEX_KEY = New Global.System.Data.DataColumn("INDEX_KEY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnINDEX_KEY)
            Me.columnBMPAS = New Global.System.Data.DataColumn("BMPAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBMPAS)
            Me.columnBUILDING_NAME = New Global.System.Data.DataColumn("BUILDING_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBUILDING_NAME)
            Me.columnFILENAME = New Global.System.Data.DataColumn("FILENAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFILENAME)
            Me.columnLast_Modify = New Global.System.Data.DataColumn("Last_Modify", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLast_Modify)
            Me.columnGOV = New Global.System.Data.DataColumn("GOV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGOV)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnINDEX_KEY}, True))
            Me.columnINDEX_KEY.AllowDBNull = False
            Me.columnINDEX_KEY.Unique = True
            Me.columnINDEX_KEY.MaxLength = 255
            Me.columnBMPAS.MaxLength = 3
            Me.columnBUILDING_NAME.MaxLength = 50
            Me.columnFILENAME.MaxLength = 50
            Me.columnLast_Modify.MaxLength = 12
            Me.columnGOV.MaxLength = 3
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewBMSBASERow() As BMSBASERow
            Return CType(Me.NewRow, BMSBASERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BMSBASERow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BMSBASERow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BMSBASERowChanged(Me, New BMSBASERowChangeEvent(CType(e.Row, BMSBASERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BMSBASERowChanging(Me, New BMSBASERowChangeEvent(CType(e.Row, BMSBASERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BMSBASERowDeleted(Me, New BMSBASERowChangeEvent(CType(e.Row, BMSBASERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BMSBASERowDeleting(Me, New BMSBASERowChangeEvent(CType(e.Row, BMSBASERow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveBMSBASERow(ByVal row As BMSBASERow)
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
