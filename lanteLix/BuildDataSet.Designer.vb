Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("BuildDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableBGSDXFCASE As BGSDXFCASEDataTable
    
    Private tableBGSDXFLAND As BGSDXFLANDDataTable
    
    Private tableBldcode As BldcodeDataTable
    
    Private tableBMSBASE As BMSBASEDataTable
    
    Private tableLAYERRULE As LAYERRULEDataTable
    
    Private tableBMSLAN As BMSLANDataTable
    
    Private tableLAYERDEF As LAYERDEFDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("BGSDXFCASE")) Is Nothing) Then
                MyBase.Tables.Add(New BGSDXFCASEDataTable(ds.Tables("BGSDXFCASE")))
            End If
            If (Not (ds.Tables("BGSDXFLAND")) Is Nothing) Then
                MyBase.Tables.Add(New BGSDXFLANDDataTable(ds.Tables("BGSDXFLAND")))
            End If
            If (Not (ds.Tables("Bldcode")) Is Nothing) Then
                MyBase.Tables.Add(New BldcodeDataTable(ds.Tables("Bldcode")))
            End If
            If (Not (ds.Tables("BMSBASE")) Is Nothing) Then
                MyBase.Tables.Add(New BMSBASEDataTable(ds.Tables("BMSBASE")))
            End If
            If (Not (ds.Tables("LAYERRULE")) Is Nothing) Then
                MyBase.Tables.Add(New LAYERRULEDataTable(ds.Tables("LAYERRULE")))
            End If
            If (Not (ds.Tables("BMSLAN")) Is Nothing) Then
                MyBase.Tables.Add(New BMSLANDataTable(ds.Tables("BMSLAN")))
            End If
            If (Not (ds.Tables("LAYERDEF")) Is Nothing) Then
                MyBase.Tables.Add(New LAYERDEFDataTable(ds.Tables("LAYERDEF")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BGSDXFCASE() As BGSDXFCASEDataTable
        Get
            Return Me.tableBGSDXFCASE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BGSDXFLAND() As BGSDXFLANDDataTable
        Get
            Return Me.tableBGSDXFLAND
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Bldcode() As BldcodeDataTable
        Get
            Return Me.tableBldcode
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BMSBASE() As BMSBASEDataTable
        Get
            Return Me.tableBMSBASE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LAYERRULE() As LAYERRULEDataTable
        Get
            Return Me.tableLAYERRULE
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BMSLAN() As BMSLANDataTable
        Get
            Return Me.tableBMSLAN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LAYERDEF() As LAYERDEFDataTable
        Get
            Return Me.tableLAYERDEF
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As BuildDataSet = CType(MyBase.Clone,BuildDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("BGSDXFCASE")) Is Nothing) Then
                MyBase.Tables.Add(New BGSDXFCASEDataTable(ds.Tables("BGSDXFCASE")))
            End If
            If (Not (ds.Tables("BGSDXFLAND")) Is Nothing) Then
                MyBase.Tables.Add(New BGSDXFLANDDataTable(ds.Tables("BGSDXFLAND")))
            End If
            If (Not (ds.Tables("Bldcode")) Is Nothing) Then
                MyBase.Tables.Add(New BldcodeDataTable(ds.Tables("Bldcode")))
            End If
            If (Not (ds.Tables("BMSBASE")) Is Nothing) Then
                MyBase.Tables.Add(New BMSBASEDataTable(ds.Tables("BMSBASE")))
            End If
            If (Not (ds.Tables("LAYERRULE")) Is Nothing) Then
                MyBase.Tables.Add(New LAYERRULEDataTable(ds.Tables("LAYERRULE")))
            End If
            If (Not (ds.Tables("BMSLAN")) Is Nothing) Then
                MyBase.Tables.Add(New BMSLANDataTable(ds.Tables("BMSLAN")))
            End If
            If (Not (ds.Tables("LAYERDEF")) Is Nothing) Then
                MyBase.Tables.Add(New LAYERDEFDataTable(ds.Tables("LAYERDEF")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableBGSDXFCASE = CType(MyBase.Tables("BGSDXFCASE"),BGSDXFCASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBGSDXFCASE) Is Nothing) Then
                Me.tableBGSDXFCASE.InitVars
            End If
        End If
        Me.tableBGSDXFLAND = CType(MyBase.Tables("BGSDXFLAND"),BGSDXFLANDDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBGSDXFLAND) Is Nothing) Then
                Me.tableBGSDXFLAND.InitVars
            End If
        End If
        Me.tableBldcode = CType(MyBase.Tables("Bldcode"),BldcodeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBldcode) Is Nothing) Then
                Me.tableBldcode.InitVars
            End If
        End If
        Me.tableBMSBASE = CType(MyBase.Tables("BMSBASE"),BMSBASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBMSBASE) Is Nothing) Then
                Me.tableBMSBASE.InitVars
            End If
        End If
        Me.tableLAYERRULE = CType(MyBase.Tables("LAYERRULE"),LAYERRULEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLAYERRULE) Is Nothing) Then
                Me.tableLAYERRULE.InitVars
            End If
        End If
        Me.tableBMSLAN = CType(MyBase.Tables("BMSLAN"),BMSLANDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBMSLAN) Is Nothing) Then
                Me.tableBMSLAN.InitVars
            End If
        End If
        Me.tableLAYERDEF = CType(MyBase.Tables("LAYERDEF"),LAYERDEFDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLAYERDEF) Is Nothing) Then
                Me.tableLAYERDEF.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "BuildDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/BuildDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBGSDXFCASE = New BGSDXFCASEDataTable()
        MyBase.Tables.Add(Me.tableBGSDXFCASE)
        Me.tableBGSDXFLAND = New BGSDXFLANDDataTable()
        MyBase.Tables.Add(Me.tableBGSDXFLAND)
        Me.tableBldcode = New BldcodeDataTable()
        MyBase.Tables.Add(Me.tableBldcode)
        Me.tableBMSBASE = New BMSBASEDataTable()
        MyBase.Tables.Add(Me.tableBMSBASE)
        Me.tableLAYERRULE = New LAYERRULEDataTable()
        MyBase.Tables.Add(Me.tableLAYERRULE)
        Me.tableBMSLAN = New BMSLANDataTable()
        MyBase.Tables.Add(Me.tableBMSLAN)
        Me.tableLAYERDEF = New LAYERDEFDataTable()
        MyBase.Tables.Add(Me.tableLAYERDEF)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBGSDXFCASE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBGSDXFLAND() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBldcode() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBMSBASE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLAYERRULE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBMSLAN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLAYERDEF() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As BuildDataSet = New BuildDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BGSDXFCASEDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnINDEX_KEY As Global.System.Data.DataColumn
        
        Private columnCASENO As Global.System.Data.DataColumn
        
        Private columnDOWNLOADDATE As Global.System.Data.DataColumn
        
        Private columnIMPORTDATE As Global.System.Data.DataColumn
        
        Private columnCR_DATE As Global.System.Data.DataColumn
        
        Private columnUP_DATE As Global.System.Data.DataColumn
        
        Private columnOP_USER As Global.System.Data.DataColumn
        
        Private columnNEEDDOWNLOAD As Global.System.Data.DataColumn
        
        Private columnIMPORTDXF As Global.System.Data.DataColumn
        
        Private columnCHECKED As Global.System.Data.DataColumn
        
        Private columnEXIST As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BGSDXFCASE"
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
        Public ReadOnly Property CASENOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCASENO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DOWNLOADDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDOWNLOADDATE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IMPORTDATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPORTDATE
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
        Public ReadOnly Property NEEDDOWNLOADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNEEDDOWNLOAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IMPORTDXFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPORTDXF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CHECKEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCHECKED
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BGSDXFCASERow
            Get
                Return CType(Me.Rows(index),BGSDXFCASERow)
            End Get
        End Property
        
        Public Event BGSDXFCASERowChanging As BGSDXFCASERowChangeEventHandler
        
        Public Event BGSDXFCASERowChanged As BGSDXFCASERowChangeEventHandler
        
        Public Event BGSDXFCASERowDeleting As BGSDXFCASERowChangeEventHandler
        
        Public Event BGSDXFCASERowDeleted As BGSDXFCASERowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBGSDXFCASERow(ByVal row As BGSDXFCASERow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBGSDXFCASERow(ByVal INDEX_KEY As String, ByVal CASENO As String, ByVal DOWNLOADDATE As String, ByVal IMPORTDATE As String, ByVal CR_DATE As String, ByVal UP_DATE As String, ByVal OP_USER As String, ByVal NEEDDOWNLOAD As Boolean, ByVal IMPORTDXF As Boolean, ByVal CHECKED As Boolean, ByVal EXIST As String) As BGSDXFCASERow
            Dim rowBGSDXFCASERow As BGSDXFCASERow = CType(Me.NewRow,BGSDXFCASERow)
            Dim columnValuesArray() As Object = New Object() {INDEX_KEY, CASENO, DOWNLOADDATE, IMPORTDATE, CR_DATE, UP_DATE, OP_USER, NEEDDOWNLOAD, IMPORTDXF, CHECKED, EXIST}
            rowBGSDXFCASERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBGSDXFCASERow)
            Return rowBGSDXFCASERow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByINDEX_KEY(ByVal INDEX_KEY As String) As BGSDXFCASERow
            Return CType(Me.Rows.Find(New Object() {INDEX_KEY}),BGSDXFCASERow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BGSDXFCASEDataTable = CType(MyBase.Clone,BGSDXFCASEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BGSDXFCASEDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnINDEX_KEY = MyBase.Columns("INDEX_KEY")
            Me.columnCASENO = MyBase.Columns("CASENO")
            Me.columnDOWNLOADDATE = MyBase.Columns("DOWNLOADDATE")
            Me.columnIMPORTDATE = MyBase.Columns("IMPORTDATE")
            Me.columnCR_DATE = MyBase.Columns("CR_DATE")
            Me.columnUP_DATE = MyBase.Columns("UP_DATE")
            Me.columnOP_USER = MyBase.Columns("OP_USER")
            Me.columnNEEDDOWNLOAD = MyBase.Columns("NEEDDOWNLOAD")
            Me.columnIMPORTDXF = MyBase.Columns("IMPORTDXF")
            Me.columnCHECKED = MyBase.Columns("CHECKED")
            Me.columnEXIST = MyBase.Columns("EXIST")
        End Sub
        
    End Class
    
End Class
