Partial Public Class BuildDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LAYERDEFDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLAYERDEFRow(ByVal row As LAYERDEFRow)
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
            attribute2.FixedValue = "LAYERDEFDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BGSDXFCASERow
        Inherits Global.System.Data.DataRow
        
        Private tableBGSDXFCASE As BGSDXFCASEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBGSDXFCASE = CType(Me.Table,BGSDXFCASEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INDEX_KEY() As String
            Get
                Return CType(Me(Me.tableBGSDXFCASE.INDEX_KEYColumn),String)
            End Get
            Set
                Me(Me.tableBGSDXFCASE.INDEX_KEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CASENO() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.CASENOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'CASENO' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.CASENOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DOWNLOADDATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.DOWNLOADDATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'DOWNLOADDATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.DOWNLOADDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IMPORTDATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.IMPORTDATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'IMPORTDATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.IMPORTDATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CR_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.CR_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'CR_DATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.CR_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UP_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.UP_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'UP_DATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.UP_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OP_USER() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.OP_USERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'OP_USER' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.OP_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NEEDDOWNLOAD() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.NEEDDOWNLOADColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'NEEDDOWNLOAD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.NEEDDOWNLOADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IMPORTDXF() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.IMPORTDXFColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'IMPORTDXF' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.IMPORTDXFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CHECKED() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.CHECKEDColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'CHECKED' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.CHECKEDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EXIST() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFCASE.EXISTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFCASE' 中資料行 'EXIST' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFCASE.EXISTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCASENONull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.CASENOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCASENONull()
            Me(Me.tableBGSDXFCASE.CASENOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDOWNLOADDATENull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.DOWNLOADDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDOWNLOADDATENull()
            Me(Me.tableBGSDXFCASE.DOWNLOADDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIMPORTDATENull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.IMPORTDATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIMPORTDATENull()
            Me(Me.tableBGSDXFCASE.IMPORTDATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCR_DATENull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.CR_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCR_DATENull()
            Me(Me.tableBGSDXFCASE.CR_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUP_DATENull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.UP_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUP_DATENull()
            Me(Me.tableBGSDXFCASE.UP_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOP_USERNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.OP_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOP_USERNull()
            Me(Me.tableBGSDXFCASE.OP_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNEEDDOWNLOADNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.NEEDDOWNLOADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNEEDDOWNLOADNull()
            Me(Me.tableBGSDXFCASE.NEEDDOWNLOADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIMPORTDXFNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.IMPORTDXFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIMPORTDXFNull()
            Me(Me.tableBGSDXFCASE.IMPORTDXFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCHECKEDNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.CHECKEDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCHECKEDNull()
            Me(Me.tableBGSDXFCASE.CHECKEDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEXISTNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFCASE.EXISTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEXISTNull()
            Me(Me.tableBGSDXFCASE.EXISTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BGSDXFLANDRow
        Inherits Global.System.Data.DataRow
        
        Private tableBGSDXFLAND As BGSDXFLANDDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBGSDXFLAND = CType(Me.Table,BGSDXFLANDDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property INDEX_KEY() As String
            Get
                Return CType(Me(Me.tableBGSDXFLAND.INDEX_KEYColumn),String)
            End Get
            Set
                Me(Me.tableBGSDXFLAND.INDEX_KEYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PERSON_SEQ() As Short
            Get
                Return CType(Me(Me.tableBGSDXFLAND.PERSON_SEQColumn),Short)
            End Get
            Set
                Me(Me.tableBGSDXFLAND.PERSON_SEQColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAND() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.LANDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'LAND' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.LANDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZON() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.ZONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'ZON' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.ZONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SECTNO() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.SECTNOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'SECTNO' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.SECTNOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LANDMON() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.LANDMONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'LANDMON' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.LANDMONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LANDCHILD() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.LANDCHILDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'LANDCHILD' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.LANDCHILDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CR_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.CR_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'CR_DATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.CR_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UP_DATE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.UP_DATEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'UP_DATE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.UP_DATEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OP_USER() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.OP_USERColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'OP_USER' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.OP_USERColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EXIST() As String
            Get
                Try 
                    Return CType(Me(Me.tableBGSDXFLAND.EXISTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'BGSDXFLAND' 中資料行 'EXIST' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBGSDXFLAND.EXISTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLANDNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.LANDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLANDNull()
            Me(Me.tableBGSDXFLAND.LANDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZONNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.ZONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZONNull()
            Me(Me.tableBGSDXFLAND.ZONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSECTNONull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.SECTNOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSECTNONull()
            Me(Me.tableBGSDXFLAND.SECTNOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLANDMONNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.LANDMONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLANDMONNull()
            Me(Me.tableBGSDXFLAND.LANDMONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLANDCHILDNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.LANDCHILDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLANDCHILDNull()
            Me(Me.tableBGSDXFLAND.LANDCHILDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCR_DATENull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.CR_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCR_DATENull()
            Me(Me.tableBGSDXFLAND.CR_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUP_DATENull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.UP_DATEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUP_DATENull()
            Me(Me.tableBGSDXFLAND.UP_DATEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOP_USERNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.OP_USERColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOP_USERNull()
            Me(Me.tableBGSDXFLAND.OP_USERColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEXISTNull() As Boolean
            Return Me.IsNull(Me.tableBGSDXFLAND.EXISTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEXISTNull()
            Me(Me.tableBGSDXFLAND.EXISTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BldcodeRow
        Inherits Global.System.Data.DataRow
        
        Private tableBldcode As BldcodeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBldcode = CType(Me.Table,BldcodeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODE_TYPE() As String
            Get
                Try 
                    Return CType(Me(Me.tableBldcode.CODE_TYPEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'Bldcode' 中資料行 'CODE_TYPE' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBldcode.CODE_TYPEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CODE_SEQ() As String
            Get
                Try 
                    Return CType(Me(Me.tableBldcode.CODE_SEQColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'Bldcode' 中資料行 'CODE_SEQ' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBldcode.CODE_SEQColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SUB_SEQ() As String
            Get
                Try 
                    Return CType(Me(Me.tableBldcode.SUB_SEQColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("資料表 'Bldcode' 中資料行 'SUB_SEQ' 的值是 DBNull。", e)
                End Try
            End Get
            Set
                Me(Me.tableBldcode.SUB_SEQColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
