''' <summary>
''' frmPccI80_Load reads the command line and runs one export path. Each path closes the form when it
''' finishes without error, and the buttons run the same handlers.
''' </summary>
Public Class frmPccI80

    Dim strPath As String = "" '資料庫路徑
    Dim strPassword As String = "" '資料庫密碼

    ''' <summary>
    ''' Rebuilt on every SetDBconnection call. All twelve connection objects below are created from
    ''' this one string, so every reader in the form works against the same Build.mdb file.
    ''' </summary>
    Dim connectionString As String = ""
    ''' <summary>
    ''' Only Button1_Click's first query uses connectionA0. The other report handlers call Close on
    ''' it without opening it, and Close on a connection that is already closed has no effect.
    ''' </summary>
    Dim connectionA0 As System.Data.OleDb.OleDbConnection '
    ''' <summary>
    ''' connectionA1 is opened in turn by the BMSBLD, BMSP01 and C21-1-E1 BMSSTAIR readers. Each
    ''' closes it before returning, and the PrintWork wrappers around them also close it in their
    ''' Catch, so the next reader can open it again.
    ''' </summary>
    Dim connectionA1 As System.Data.OleDb.OleDbConnection '建照案件主檔
    ''' <summary>
    ''' Owned by SetJSONDataGrid_BMSMEMO, which is the only reader that opens it, on both the
    ''' C21-1-E1 and I40 paths.
    ''' </summary>
    Dim connectionA2 As System.Data.OleDb.OleDbConnection '申請書附註檔
    ''' <summary>
    ''' Owned by SetJSONDataGrid_BMSBASE_I40_17. It is opened once per I40 report and closed after
    ''' the BMSBASE rows are turned into table rows.
    ''' </summary>
    Dim connectionA3 As System.Data.OleDb.OleDbConnection '建照案件勾選檔
    ''' <summary>
    ''' connectionA4 is shared by the I40 floor reader and the BMSP03 and BMSP04 readers. They run
    ''' one after another in Button3_Click.
    ''' </summary>
    Dim connectionA4 As System.Data.OleDb.OleDbConnection '建造分層及用途別
    Dim connectionB0 As System.Data.OleDb.OleDbConnection '欄位資料檔
    ''' <summary>
    ''' Every BLDCODE lookup in GetBLDCODE_DESC and GetBLDCODE_DESC_ARGS opens and closes
    ''' connection0 around its single query. It must be closed whenever a lookup starts, because
    ''' Open on an open connection throws.
    ''' </summary>
    Dim connection0 As System.Data.OleDb.OleDbConnection '
    ''' <summary>
    ''' connection1 to connection5 each belong to one reader: connection1 to GetBMSBASE, connection2
    ''' to GetBMSP02, connection3 to GetBMSLAN, connection4 to SetJSONDataGrid_BMSBLDD and
    ''' connection5 to SetJSONDataGrid_BMSBLD_BLK. Separate objects let those readers and the code
    ''' lookups run while connectionA1 is still open.
    ''' </summary>
    Dim connection1 As System.Data.OleDb.OleDbConnection '
    Dim connection2 As System.Data.OleDb.OleDbConnection '
    Dim connection3 As System.Data.OleDb.OleDbConnection '
    Dim connection4 As System.Data.OleDb.OleDbConnection '
    Dim connection5 As System.Data.OleDb.OleDbConnection '
    ''' <summary>
    ''' Filled from the INDEX_KEY command-line argument. Every query binds it after Trim, so leading
    ''' or trailing spaces in the argument do not change which rows match. When the argument is
    ''' absent, the queries bind an empty string.
    ''' </summary>
    Dim strIndex_key As String = ""
    ''' <summary>
    ''' frmPccI80_Load compares this value case-sensitively to choose a handler. Button1_Click also
    ''' splices it into the template and output file names, and Button3_Click tests it again to pick
    ''' the I40_17 or I40_18 files.
    ''' </summary>
    Dim strType As String = ""
    ''' <summary>
    ''' Expected as YYYMMDD (a three-digit year, then month and day). It is read only in
    ''' SetJSONDataGrid_BMSBLD.
    ''' </summary>
    Dim sYYYMMDD As String = ""
    ''' <summary>
    ''' sNO1 and sNO2 are inserted unchanged into the YYYMMDD_NO1_NO2 text. SetJSONDataGrid_BMSBLD
    ''' builds that text only when sYYYMMDD is not empty, so these two values alone never reach the
    ''' report.
    ''' </summary>
    Dim sNO1 As String = ""
    Dim sNO2 As String = ""

    '查核主檔_SSCHK1
    Dim SystemPath As String = System.Windows.Forms.Application.StartupPath   '取得執行檔位置
    '----- SCLDATA 流水號 -----
    ''' <summary>
    ''' The fset… holders live as long as the form. Each builder overwrites their fields row by row,
    ''' so a field not set in the current pass keeps its value from an earlier row.
    ''' </summary>
    Dim fsetSclData As New setSclData

    '---------------------建照案件主檔-----------------------------------------
    Dim PrintTableWork As DataTable '
    '---------------------建造物概要及用途敘述清冊-----------------------------------------
    Dim PrintTableWork_BMSBLDD As DataTable '
    '---------------------建造物概要主檔分層及用途別-----------------------------------------
    Dim PrintTableWork_BMSBLD_BLK As DataTable '
    '---------------------建造行為起造人-----------------------------------------
    '----- BMSP0102 流水號 -----
    ''' <summary>
    ''' fsetBMSP0102Data is filled in parts by SetJSONDataGrid_BMSP01, GetBMSP02, GetBMSLAN and
    ''' GetBMSBASE. The row is complete only after all four have run.
    ''' </summary>
    Dim fsetBMSP0102Data As New setBMSP0102Data
    ''' <summary>
    ''' Each PrintTableWork field keeps the table last built for its report until it is replaced or
    ''' the form is released. The report handlers read these fields right after filling them.
    ''' </summary>
    Dim PrintTableWork_C21_1_E1 As DataTable '
    '---------------------建造分層及用途別-----------------------------------------
    Dim fsetBMSSTAIRData As New setBMSSTAIRData
    Dim PrintTableWork_BMSSTAIR_C21_1_E1 As DataTable '
    '---------------------備註-----------------------------------------
    Dim fsetBMSMEMOData As New setBMSMEMOData
    Dim PrintTableWork_BMSMEMO_C21_1_E1 As DataTable '
    '---------------------基地-----------------------------------------
    Dim PrintTableWork_I40_17 As DataTable '
    Dim PrintTableWork_BMSSTAIR_I40_17 As DataTable '
    ''' <summary>
    ''' Button3_Click fills PrintTableWork_BMSMEMO_I40_17 through PrintTableWork_BMSP04_I40_18 for
    ''' both I40_17 and I40_18, then registers each with whichever template it loaded.
    ''' </summary>
    Dim PrintTableWork_BMSMEMO_I40_17 As DataTable '
    Dim PrintTableWork_BMSBASE_I40_17 As DataTable '
    Dim PrintTableWork_BMSSSTAIR_I40_17 As DataTable '
    Dim PrintTableWork_BMSP03_I40_18 As DataTable '
    Dim PrintTableWork_BMSP04_I40_18 As DataTable '
    ''' <summary>
    ''' These holders are overwritten field by field for every source row, and each builder adds a
    ''' table row right after filling them. Only values read after a loop, such as the floor
    ''' holder's INDEX_KEY in the 總計 row, depend on which row came last.
    ''' </summary>
    Dim fsetBMSSTAIR_I40_Data As New setBMSSTAIR_I40_Data
    Dim fsetBMSBASE_I40_17_Data As New setBMSBASE_I40_17_Data
    Dim fsetBMSP03_I40_18_Data As New setBMSP03_I40_18_Data
    Dim fsetBMSP04_I40_18_Data As New setBMSP04_I40_18_Data

    '
    Private Sub SetDBconnection()
        'Jet OLEDB
        Dim strPath As String
        ' Build.mdb must sit in the executable's folder. Nothing checks for it here, so a missing
        ' file first appears as an exception when a reader opens its connection, and that path's
        ' Catch reports it.
        strPath = SystemPath & "\Build.mdb"   '資料庫位置
        strPassword = "<DB_PASSWORD>"
        ' Microsoft.Jet.OLEDB.4.0 is a 32-bit OLE DB provider, so this connection string only
        ' opens in a 32-bit process.
        connectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source=" & strPath & ";Jet OLEDB:Database Password=" & strPassword & ";"

        ' Each call replaces all twelve connection objects with new, closed ones. Every handler
        ' that reads the database calls this first, so its readers always start from closed
        ' connections.
        connectionA0 = New System.Data.OleDb.OleDbConnection(connectionString)

        connectionA1 = New System.Data.OleDb.OleDbConnection(connectionString)
        connectionA2 = New System.Data.OleDb.OleDbConnection(connectionString)
        connectionA3 = New System.Data.OleDb.OleDbConnection(connectionString)
        connectionA4 = New System.Data.OleDb.OleDbConnection(connectionString)
        connectionB0 = New System.Data.OleDb.OleDbConnection(connectionString)
        connection0 = New System.Data.OleDb.OleDbConnection(connectionString)
        connection1 = New System.Data.OleDb.OleDbConnection(connectionString)
        connection2 = New System.Data.OleDb.OleDbConnection(connectionString)
        connection3 = New System.Data.OleDb.OleDbConnection(connectionString)
        connection4 = New System.Data.OleDb.OleDbConnection(connectionString)
        connection5 = New System.Data.OleDb.OleDbConnection(connectionString)

    End Sub
    ''' <summary>
    ''' Runs once when the form loads. It parses arguments of the form KEY=value and then calls
    ''' exactly one button handler. It passes Nothing for sender and e, which none of the handlers
    ''' read.
    ''' </summary>
    Private Sub frmPccI80_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        'C21-1-E1建造執照驗核自行檢查表()
        For Each arg As String In My.Application.CommandLineArgs
            ' Split on '=' keeps only the text between the first and second '=' as the value, so
            ' 'INDEX_KEY=a=b' yields 'a'. An argument without '=' gives a single element and is
            ' ignored.
            Dim sp() As String = arg.Split("=")
            If sp.Length > 1 Then
                ' Keys are compared after ToUpper, so 'index_key=…' works as well, while values
                ' keep their case. If a key is given twice, the later argument overwrites the
                ' earlier value. Unknown keys are ignored.
                If sp(0).ToUpper.Equals("INDEX_KEY") Then
                    strIndex_key = sp(1)
                ElseIf sp(0).ToUpper.Equals("TYPE") Then
                    strType = sp(1)
                ElseIf sp(0).ToUpper.Equals("YYYMMDD") Then
                    sYYYMMDD = sp(1)
                ElseIf sp(0).ToUpper.Equals("NO1") Then
                    sNO1 = sp(1)
                ElseIf sp(0).ToUpper.Equals("NO2") Then
                    sNO2 = sp(1)
                End If

            End If

        Next

        ' Type matching is exact and case-sensitive. I40_17 and I40_18 share Button3_Click, which
        ' picks its template from strType. Any other value, or no TYPE at all, goes to
        ' Button1_Click, which loads renovation_i80_ plus the type. For example, TYPE=A0 loads
        ' renovation_i80_A0.frx, and a missing TYPE loads renovation_i80_.frx.
        If strType.Equals("I40_17") Then
            Button3_Click(Nothing, Nothing) '
        ElseIf strType.Equals("I40_18") Then
            Button3_Click(Nothing, Nothing) '
        ElseIf strType.Equals("20181228A4") Then
            Button4_Click(Nothing, Nothing) '
        ElseIf strType.Equals("20181228A3") Then
            Button5_Click(Nothing, Nothing) '
        ElseIf strType.Equals("E1") Then
            Button2_Click(Nothing, Nothing) '
        Else
            Button1_Click(Nothing, Nothing) '
        End If


    End Sub
    '查核主檔_SSCHK1
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Builds the BMSBLD report in this order: a first-person BMSBLDD query, then the tables
        ' from PrintWork, PrintWork_BMSBLDD and PrintWork_BMSBLD_BLK. Each table is registered
        ' under the source name the template expects, and the report is rendered to PNG and
        ' renamed. Success closes the form; any exception shows a message box and leaves the form
        ' open.
        Dim ds As New DataSet
        Call SetDBconnection()
        ' PERSON_SEQ = 1 limits this set to the first person's rows. The full list, ordered by
        ' person_seq, is built separately by SetJSONDataGrid_BMSBLDD on connection4.
        Dim strSQL As String = "SELECT * from BMSBLDD WHERE INDEX_KEY=? AND PERSON_SEQ = 1 "

        Try
            ' Both output folders are created when missing. This path writes only under i80print,
            ' but every report handler prepares i80pdf the same way.
            Dim sPath As String = SystemPath & "\i80print"
            If Not System.IO.Directory.Exists(sPath) Then
                My.Computer.FileSystem.CreateDirectory(sPath) '建立資料
            End If
            Dim sePath As String = SystemPath & "\i80pdf"
            If Not System.IO.Directory.Exists(sePath) Then
                My.Computer.FileSystem.CreateDirectory(sePath) '建立資料
            End If
            ' The ? marker is positional. OLE DB binds parameters by order and ignores their
            ' names, so each ? needs exactly one AddWithValue, added in the same order.
            Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA0)
            dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
            dataAdapter.Fill(ds)
            ' This table name has to equal the data-source name enabled further down and the one
            ' defined in the template. If it differs, GetDataSource finds no source, setting
            ' Enabled throws, and the outer Catch shows the message.
            ds.Tables(0).TableName = "BMSBLDD_first_i80_A0"
            dataAdapter.Dispose()
            ' Fill opens a closed connection itself and closes it again afterwards, so
            ' connectionA0 is already closed when this line runs.
            connectionA0.Close()
            ' PrintWork shows its own message and returns Nothing when building fails.
            ' Tables.Add(Nothing) further down then throws, so a failed table also stops this
            ' report in the outer Catch, with a second message.
            PrintTableWork = PrintWork() '項目欄位資料  

            PrintTableWork_BMSBLDD = PrintWork_BMSBLDD() '
            PrintTableWork_BMSBLD_BLK = PrintWork_BMSBLD_BLK() '

            '
            Dim report1 As New FastReport.Report()
            '
            report1.Load(SystemPath & "\fsrp\renovation_i80_" & strType & ".frx")
            '
            Dim dataSet1 As New DataSet()
            ' A DataTable can belong to only one DataSet, so each built table goes into a new set.
            ' RegisterData then registers that set's tables under their TableName values.
            dataSet1.Tables.Add(PrintTableWork)

            report1.RegisterData(dataSet1)
            ' Enabled = True switches the registered source on for the report. The name
            ' BMSBLD_i80_A0 is the TableName that PrintWork assigns.
            report1.GetDataSource("BMSBLD_i80_A0").Enabled = True
            Dim dataSet2 As New DataSet()
            dataSet2.Tables.Add(PrintTableWork_BMSBLDD)

            report1.RegisterData(dataSet2)
            report1.GetDataSource("BMSBLDD_i80_A0").Enabled = True
            Dim dataSet3 As New DataSet()
            dataSet3.Tables.Add(PrintTableWork_BMSBLD_BLK)

            report1.RegisterData(dataSet3)
            report1.GetDataSource("BMSBLD_BLK_i80_A0").Enabled = True
            report1.RegisterData(ds)
            report1.GetDataSource("BMSBLDD_first_i80_A0").Enabled = True
            ' Prepare runs the template against the registered tables. Every source the template
            ' uses must be registered and enabled before this call.
            report1.Prepare()

            Dim export = New FastReport.Export.Image.ImageExport()
            ' 250 sets the dots per inch used to render the pages, which fixes the pixel size of
            ' the PNG.
            export.Resolution = 250

            ' The output name carries strType just as the template name does. TYPE=A0 writes
            ' renovation_i80_A0.png, which is renamed to renovation_i80_A0.0.png below.
            report1.Export(export, SystemPath & "\i80print\renovation_i80_" & strType & ".png")

            ' The rename has its own Try, so a failure only warns and the form still closes. One
            ' such failure is a .0.png left by an earlier run, because Rename does not overwrite
            ' an existing file. On the other report paths the same failure reaches the outer Catch
            ' and keeps the form open.
            Try
                '更名
                Rename(SystemPath & "\i80print\renovation_i80_" & strType & ".png", SystemPath & "\i80print\renovation_i80_" & strType & ".0.png")
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(" 名稱變更失敗原因 : " & ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            End Try

            report1.Dispose()
            Me.Close()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try


    End Sub
    ''' <summary>
    ''' Builds the single-row BMSBLD table: schema first, then the row, because the row values are
    ''' matched to the columns by position. On any error it closes connectionA1, which
    ''' SetJSONDataGrid_BMSBLD may have left open, shows the message and returns Nothing.
    ''' </summary>
    Public Function PrintWork() As DataTable
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSBLD(MyTable)
            Call SetJSONDataGrid_BMSBLD(MyTable)
            MyTable.TableName = "BMSBLD_i80_A0"
            Return MyTable
        Catch ex As Exception
            connectionA1.Close()
            MessageBox.Show("發生 BMSBLD 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Column order here is the contract for SetJSONDataGrid_BMSBLD, which fills the row by
    ''' position with Rows.Add. Adding, removing or moving a column here needs the same change in
    ''' that argument list. DataTable enforces MaxLength. A longer value, such as an 11-character
    ''' COM_BOSS_NAME, throws ArgumentException when the row is added, and PrintWork turns that into
    ''' a message and a Nothing table.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSBLD(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        ' INDEX_KEY allows 20 characters here and in every other table filled from the database. A
        ' longer key fails at Rows.Add, not at the query.
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "LICENSE_DESC"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_NAME"
        idsc.MaxLength = 70
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_BOSS"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_BIRTH"
        idsc.MaxLength = 14
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_IDNO"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_ZIP"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_ADDR"
        idsc.MaxLength = 120
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_TEL"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_NAME"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ZIP"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ADDR"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ID_WORD"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ID_AREA"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ID_NO"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ID_NO1"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_BLD_NO"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_TEL"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_NO"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_BOSS_NAME"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_BOSS_IDNO"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_BOSS_TEL"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_TEC_NAME"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_TEC_NO"
        idsc.MaxLength = 50
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_TEC_TEL"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_NAME"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_ZIP"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_ADDR"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_REG_WORD"
        ' BUILD_REG_WORD and BUILD_REG_CLAS allow one character each. BUILD_REG_CLAS is compared
        ' with '1' to '4' when the class prefix of BUILD_ID is chosen.
        idsc.MaxLength = 1
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_REG_CLAS"
        idsc.MaxLength = 1
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_REG_NO"
        idsc.MaxLength = 6
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_REG_PRI"
        idsc.MaxLength = 3
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_BLD_NO"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_TEL"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_NO"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_BOSS_NAME"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_BOSS_IDNO"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_BOSS_TEL"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_TEC_NAME"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_TEC_NO"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_TEC_TEL"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "ARC_ZIP"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "ARC_ADDR"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "SECTION"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "ROAD_NO1"
        idsc.MaxLength = 4
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "ROAD_NO2"
        idsc.MaxLength = 4
        MyTable.Columns.Add(idsc)


        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILDING_CATEGORY"
        idsc.MaxLength = 2
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "CHECK_FLAG"
        idsc.MaxLength = 1
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "REMARK"
        idsc.MaxLength = 254
        ' CLSRAN is stored here as its raw code. The single-character class prefix derived from it
        ' appears only inside BUILD_ID.
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "CLSRAN"
        idsc.MaxLength = 254
        MyTable.Columns.Add(idsc)


        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "TECEDT"
        idsc.MaxLength = 7
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "CLSEDT"
        idsc.MaxLength = 7
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "TECEDTW"
        idsc.MaxLength = 14
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_NAME_2"
        idsc.MaxLength = 70
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_BOSS_2"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_BIRTH_2"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_IDNO_2"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_ZIP_2"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_ADDR_2"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_TEL_2"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' The *_DESC columns from here on carry BLDCODE descriptions looked up for each zip or
        ' word code, not values stored in BMSBLD.
        idsc.ColumnName = "APPL_ZIP_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)


        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ZIP_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)


        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_ZIP_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "ARC_ZIP_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "APPL_ZIP_2_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COM_ID_WORD_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_REG_WORD_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)


        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' COM_ID and BUILD_ID hold certificate texts assembled in SetJSONDataGrid_BMSBLD from
        ' several BMSBLD fields; they are not raw columns.
        idsc.ColumnName = "COM_ID"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILD_ID"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' YYYMMDD_NO1_NO2 is not read from BMSBLD. It receives the line built from the YYYMMDD,
        ' NO1 and NO2 arguments. Without a YYYMMDD argument it gets whatever the holder already
        ' contains.
        idsc.ColumnName = "YYYMMDD_NO1_NO2"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

    End Sub
    '-----資料內容-----
    Public Sub SetJSONDataGrid_BMSBLD(ByRef MyTable As DataTable)
        ' Copies each BMSBLD row for the key into fsetSclData, decodes its codes through BLDCODE,
        ' and adds exactly one table row after the loop. With several matching rows only the last
        ' reaches the table. With none, the row is built from whatever the holder already holds.
        Dim ds As New DataSet
        Dim strSQL As String = "SELECT A.*  from BMSBLD A  WHERE A.INDEX_KEY=? "

        ' connectionA1 is opened explicitly and closed only at the end of the method. An exception
        ' in between leaves it open until PrintWork's Catch closes it.
        connectionA1.Open()
        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA1)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()


        For Each dRow In ds.Tables(0).Rows
            fsetSclData.FINDEX_KEY = dRow("INDEX_KEY").ToString
            fsetSclData.FLICENSE_DESC = dRow("LICENSE_DESC").ToString
            fsetSclData.FAPPL_NAME = dRow("APPL_NAME").ToString
            fsetSclData.FAPPL_BOSS = dRow("APPL_BOSS").ToString
            fsetSclData.FAPPL_BIRTH = dRow("APPL_BIRTH").ToString
            fsetSclData.FAPPL_IDNO = dRow("APPL_IDNO").ToString
            ' Only APPL_ZIP is trimmed when copied. The ZON lookup for APPL_ZIP further down reads
            ' the field again without Trim.
            fsetSclData.FAPPL_ZIP = dRow("APPL_ZIP").ToString().Trim

            fsetSclData.FAPPL_ADDR = dRow("APPL_ADDR").ToString
            fsetSclData.FAPPL_TEL = dRow("APPL_TEL").ToString
            fsetSclData.FCOM_NAME = dRow("COM_NAME").ToString
            fsetSclData.FCOM_ZIP = dRow("COM_ZIP").ToString
            fsetSclData.FCOM_ADDR = dRow("COM_ADDR").ToString
            fsetSclData.FCOM_ID_WORD = dRow("COM_ID_WORD").ToString
            fsetSclData.FCOM_ID_AREA = dRow("COM_ID_AREA").ToString
            fsetSclData.FCOM_ID_NO = dRow("COM_ID_NO").ToString
            fsetSclData.FCOM_ID_NO1 = dRow("COM_ID_NO1").ToString
            fsetSclData.FCOM_BLD_NO = dRow("COM_BLD_NO").ToString
            fsetSclData.FCOM_TEL = dRow("COM_TEL").ToString
            fsetSclData.FCOM_NO = dRow("COM_NO").ToString
            fsetSclData.FCOM_BOSS_NAME = dRow("COM_BOSS_NAME").ToString
            fsetSclData.FCOM_BOSS_IDNO = dRow("COM_BOSS_IDNO").ToString
            fsetSclData.FCOM_BOSS_TEL = dRow("COM_BOSS_TEL").ToString
            fsetSclData.FCOM_TEC_NAME = dRow("COM_TEC_NAME").ToString
            '
            fsetSclData.FCOM_TEC_TEL = dRow("COM_TEC_TEL").ToString

            fsetSclData.FBUILD_NAME = dRow("BUILD_NAME").ToString
            fsetSclData.FBUILD_ZIP = dRow("BUILD_ZIP").ToString
            fsetSclData.FBUILD_ADDR = dRow("BUILD_ADDR").ToString
            fsetSclData.FBUILD_REG_WORD = dRow("BUILD_REG_WORD").ToString
            fsetSclData.FBUILD_REG_CLAS = dRow("BUILD_REG_CLAS").ToString
            fsetSclData.FBUILD_REG_NO = dRow("BUILD_REG_NO").ToString
            fsetSclData.FBUILD_REG_PRI = dRow("BUILD_REG_PRI").ToString
            fsetSclData.FBUILD_BLD_NO = dRow("BUILD_BLD_NO").ToString
            fsetSclData.FBUILD_TEL = dRow("BUILD_TEL").ToString
            fsetSclData.FBUILD_NO = dRow("BUILD_NO").ToString
            fsetSclData.FBUILD_BOSS_NAME = dRow("BUILD_BOSS_NAME").ToString
            fsetSclData.FBUILD_BOSS_IDNO = dRow("BUILD_BOSS_IDNO").ToString
            fsetSclData.FBUILD_BOSS_TEL = dRow("BUILD_BOSS_TEL").ToString
            fsetSclData.FBUILD_TEC_NAME = dRow("BUILD_TEC_NAME").ToString
            ' FCOM_TEC_NO and FBUILD_TEC_NO are not copied in this block. Both are set further
            ' down, FCOM_TEC_NO from COM_TEC_NO or as a fallback from COM_ID.
            fsetSclData.FBUILD_TEC_TEL = dRow("BUILD_TEC_TEL").ToString

            fsetSclData.FARC_ZIP = dRow("ARC_ZIP").ToString
            fsetSclData.FARC_ADDR = dRow("ARC_ADDR").ToString
            '
            fsetSclData.FSECTION = dRow("SECTION").ToString
            fsetSclData.FROAD_NO1 = dRow("ROAD_NO1").ToString
            fsetSclData.FROAD_NO2 = dRow("ROAD_NO2").ToString

            fsetSclData.FBUILDING_CATEGORY = dRow("BUILDING_CATEGORY").ToString
            fsetSclData.FCHECK_FLAG = dRow("CHECK_FLAG").ToString
            fsetSclData.FREMARK = dRow("REMARK").ToString
            fsetSclData.FCLSRAN = dRow("CLSRAN").ToString

            fsetSclData.FTECEDT = dRow("TECEDT").ToString
            fsetSclData.FCLSEDT = dRow("CLSEDT").ToString
            fsetSclData.FTECEDTW = dRow("TECEDTW").ToString

            '
            fsetSclData.FAPPL_NAME_2 = dRow("APPL_NAME_2").ToString
            fsetSclData.FAPPL_BOSS_2 = dRow("APPL_BOSS_2").ToString
            fsetSclData.FAPPL_BIRTH_2 = dRow("APPL_BIRTH_2").ToString
            fsetSclData.FAPPL_IDNO_2 = dRow("APPL_IDNO_2").ToString
            fsetSclData.FAPPL_ZIP_2 = dRow("APPL_ZIP_2").ToString

            fsetSclData.FAPPL_ADDR_2 = dRow("APPL_ADDR_2").ToString
            fsetSclData.FAPPL_TEL_2 = dRow("APPL_TEL_2").ToString

            '
            fsetSclData.FAPPL_ZIP_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("APPL_ZIP").ToString)

            ' Each ZON or WORD description is a separate query on connection0. A code with no
            ' BLDCODE match, including an empty code, yields an empty description instead of an
            ' error.
            fsetSclData.FCOM_ZIP_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("COM_ZIP").ToString)

            fsetSclData.FBUILD_ZIP_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("BUILD_ZIP").ToString)
            fsetSclData.FARC_ZIP_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("ARC_ZIP").ToString)
            '
            fsetSclData.FAPPL_ZIP_2_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("APPL_ZIP_2").ToString)
            ' COM_ID_WORD_DESC has to be computed before COM_ID, because the COM_ID text starts
            ' with it.
            fsetSclData.FCOM_ID_WORD_DESC = GetBLDCODE_DESC_ARGS("code_type='WORD' AND CODE_SEQ=?", dRow("COM_ID_WORD").ToString)

            fsetSclData.FBUILD_REG_WORD_DESC = GetBLDCODE_DESC_ARGS("code_type='WORD' AND CODE_SEQ=?", dRow("BUILD_REG_WORD").ToString)

            ' With COM_BLD_NO empty, the ID is word description + 字第 + area + the number padded to
            ' six digits. For example, description 'X', area 'A' and number '123' give
            ' 'X字第A000123號', and COM_ID_NO1 '2' gives 'X字第A000123-2號'. A non-empty COM_BLD_NO '55'
            ' overrides all of this with '內營室業字號55號'.
            If dRow("COM_BLD_NO").ToString.Equals("") Then
                If dRow("COM_ID_NO1").ToString.Equals("") Then
                    fsetSclData.COM_ID = fsetSclData.FCOM_ID_WORD_DESC & "字第" & dRow("COM_ID_AREA").ToString & dRow("COM_ID_NO").ToString.PadLeft(6, "0") & "號"
                Else
                    fsetSclData.COM_ID = fsetSclData.FCOM_ID_WORD_DESC & "字第" & dRow("COM_ID_AREA").ToString & dRow("COM_ID_NO").ToString.PadLeft(6, "0") & "-" & dRow("COM_ID_NO1").ToString & "號"
                End If

            Else
                fsetSclData.COM_ID = "內營室業字號" & dRow("COM_BLD_NO").ToString & "號"

            End If

            ' An empty COM_TEC_NO makes FCOM_TEC_NO repeat the COM_ID text just built. Otherwise
            ' the number is wrapped, so '7' becomes '內營室技字號7號'.
            If dRow("COM_TEC_NO").ToString.Equals("") Then
                fsetSclData.FCOM_TEC_NO = fsetSclData.COM_ID
            Else
                fsetSclData.FCOM_TEC_NO = "內營室技字號" & dRow("COM_TEC_NO").ToString & "號"

            End If

            ' BUILD_ID follows the same idea as COM_ID. An empty BUILD_BLD_NO builds the text from
            ' class codes, while a non-empty one gives '內營室業字號…號' directly.
            If dRow("BUILD_BLD_NO").ToString.Equals("") Then
                Dim FBUILD_CLASS As String = ""
                ' CLSRAN '1', '2' and '3' map to a one-character prefix. Any other value,
                ' including an empty one, leaves the prefix empty without an error.
                If dRow("CLSRAN").ToString.Equals("1") Then
                    FBUILD_CLASS = "綜"

                ElseIf dRow("CLSRAN").ToString.Equals("2") Then
                    FBUILD_CLASS = "專"

                ElseIf dRow("CLSRAN").ToString.Equals("3") Then
                    FBUILD_CLASS = "士"
                End If

                Dim FBUILD_REG_CLAS As String = ""
                ' BUILD_REG_CLAS '1' to '4' map to 甲, 乙, 丙 and 直甲. Any other value contributes
                ' nothing to BUILD_ID.
                If dRow("BUILD_REG_CLAS").ToString.Equals("1") Then
                    FBUILD_REG_CLAS = "甲"

                ElseIf dRow("BUILD_REG_CLAS").ToString.Equals("2") Then
                    FBUILD_REG_CLAS = "乙"

                ElseIf dRow("BUILD_REG_CLAS").ToString.Equals("3") Then
                    FBUILD_REG_CLAS = "丙"

                ElseIf dRow("BUILD_REG_CLAS").ToString.Equals("4") Then
                    FBUILD_REG_CLAS = "直甲"

                End If
                ' The raw BUILD_REG_WORD is used here, not FBUILD_REG_WORD_DESC. For example,
                ' CLSRAN '1', class '2', word 'W', number '100' and an empty priority give
                ' '綜乙W字第100', and priority '3' makes it '綜乙W字第100-3'. No 號 is appended, unlike
                ' COM_ID.
                If dRow("BUILD_REG_PRI").ToString.Equals("") Then
                    fsetSclData.BUILD_ID = FBUILD_CLASS & FBUILD_REG_CLAS & dRow("BUILD_REG_WORD").ToString & "字第" & dRow("BUILD_REG_NO").ToString
                Else
                    fsetSclData.BUILD_ID = FBUILD_CLASS & FBUILD_REG_CLAS & dRow("BUILD_REG_WORD").ToString & "字第" & dRow("BUILD_REG_NO").ToString & "-" & dRow("BUILD_REG_PRI").ToString
                End If
            Else
                fsetSclData.BUILD_ID = "內營室業字號" & dRow("BUILD_BLD_NO").ToString & "號"
            End If

            ' An empty BUILD_TEC_NO stays empty. Unlike FCOM_TEC_NO, there is no fallback to
            ' BUILD_ID.
            If dRow("BUILD_TEC_NO").ToString.Equals("") Then
                fsetSclData.FBUILD_TEC_NO = ""
            Else
                fsetSclData.FBUILD_TEC_NO = dRow("BUILD_TEC_NO").ToString
            End If
            ' The three Substring calls need at least seven characters: '1234567' gives '123 年 45
            ' 月 67 日  ' followed by sNO1, 字第, sNO2 and 號. PadLeft(2) never changes a two-character
            ' piece, so month and day must already be two digits. A shorter value throws, and
            ' PrintWork reports it.
            If Not sYYYMMDD = "" Then
                fsetSclData.YYYMMDD_NO1_NO2 = sYYYMMDD.Substring(0, 3) & " 年 " & sYYYMMDD.Substring(3, 2).PadLeft(2, "0") & " 月 " & sYYYMMDD.Substring(5, 2).PadLeft(2, "0") & " 日  " & sNO1 & "字第" & sNO2 & "號"
            End If

        Next
        '-----逐一一行一行填入欄位並顯示------
        MyTable.Rows.Add(fsetSclData.FINDEX_KEY _
                            , fsetSclData.FLICENSE_DESC _
                            , fsetSclData.FAPPL_NAME _
                            , fsetSclData.FAPPL_BOSS _
                            , fsetSclData.FAPPL_BIRTH _
                            , fsetSclData.FAPPL_IDNO _
                            , fsetSclData.FAPPL_ZIP _
                            , fsetSclData.FAPPL_ADDR _
                            , fsetSclData.FAPPL_TEL _
                            , fsetSclData.FCOM_NAME _
                            , fsetSclData.FCOM_ZIP _
                            , fsetSclData.FCOM_ADDR _
                            , fsetSclData.FCOM_ID_WORD _
                            , fsetSclData.FCOM_ID_AREA _
                            , fsetSclData.FCOM_ID_NO _
                            , fsetSclData.FCOM_ID_NO1 _
                            , fsetSclData.FCOM_BLD_NO _
                            , fsetSclData.FCOM_TEL _
                            , fsetSclData.FCOM_NO _
                            , fsetSclData.FCOM_BOSS_NAME _
                            , fsetSclData.FCOM_BOSS_IDNO _
                            , fsetSclData.FCOM_BOSS_TEL _
                            , fsetSclData.FCOM_TEC_NAME _
                            , fsetSclData.FCOM_TEC_NO _
                            , fsetSclData.FCOM_TEC_TEL _
                            , fsetSclData.FBUILD_NAME _
                            , fsetSclData.FBUILD_ZIP _
                            , fsetSclData.FBUILD_ADDR _
                            , fsetSclData.FBUILD_REG_WORD _
                            , fsetSclData.FBUILD_REG_CLAS _
                            , fsetSclData.FBUILD_REG_NO _
                            , fsetSclData.FBUILD_REG_PRI _
                            , fsetSclData.FBUILD_BLD_NO _
                            , fsetSclData.FBUILD_TEL _
                            , fsetSclData.FBUILD_NO _
                            , fsetSclData.FBUILD_BOSS_NAME _
                            , fsetSclData.FBUILD_BOSS_IDNO _
                            , fsetSclData.FBUILD_BOSS_TEL _
                            , fsetSclData.FBUILD_TEC_NAME _
                            , fsetSclData.FBUILD_TEC_NO _
                            , fsetSclData.FBUILD_TEC_TEL _
                            , fsetSclData.FARC_ZIP _
                            , fsetSclData.FARC_ADDR _
                            , fsetSclData.FSECTION _
                            , fsetSclData.FROAD_NO1 _
                            , fsetSclData.FROAD_NO2 _
                            , fsetSclData.FBUILDING_CATEGORY _
                            , fsetSclData.FCHECK_FLAG _
                            , fsetSclData.FREMARK _
                            , fsetSclData.FCLSRAN _
                            , fsetSclData.FTECEDT _
                            , fsetSclData.FCLSEDT _
                            , fsetSclData.FTECEDTW _
                            , fsetSclData.FAPPL_NAME_2 _
                            , fsetSclData.FAPPL_BOSS_2 _
                            , fsetSclData.FAPPL_BIRTH_2 _
                            , fsetSclData.FAPPL_IDNO_2 _
                            , fsetSclData.FAPPL_ZIP_2 _
                            , fsetSclData.FAPPL_ADDR_2 _
                            , fsetSclData.FAPPL_TEL_2 _
                            , fsetSclData.FAPPL_ZIP_DESC _
                            , fsetSclData.FCOM_ZIP_DESC _
                            , fsetSclData.FBUILD_ZIP_DESC _
                            , fsetSclData.FARC_ZIP_DESC _
                            , fsetSclData.FAPPL_ZIP_2_DESC _
                            , fsetSclData.FCOM_ID_WORD_DESC _
                            , fsetSclData.FBUILD_REG_WORD_DESC _
                            , fsetSclData.COM_ID _
                            , fsetSclData.BUILD_ID _
                            , fsetSclData.YYYMMDD_NO1_NO2 _
                             )
        connectionA1.Close()
    End Sub

    ''' <summary>
    ''' Column order must match the Rows.Add list in SetJSONDataGrid_BMSBLDD. STORY_CODE holds the
    ''' decoded STC description, not the raw code.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSBLDD(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "STORY_CODE"
        ' STORY_CODE receives the STC description, so its 40-character limit applies to the
        ' looked-up text, not to the stored code.
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "STORY_AREA_OLD"
        idsc.MaxLength = 30
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "STORY_AREA_NEW"
        idsc.MaxLength = 30
        MyTable.Columns.Add(idsc)


        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "STORY_LOCATE"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "STORY_USAGE_NEW_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)
    End Sub
    '主檔標題
    Public Function PrintWork_BMSBLDD() As DataTable
        ' Builds the multi-row BMSBLDD_i80_A0 table. On error it shows the message and returns
        ' Nothing, which then makes Button1_Click's Tables.Add fail.
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSBLDD(MyTable)
            Call SetJSONDataGrid_BMSBLDD(MyTable)
            MyTable.TableName = "BMSBLDD_i80_A0"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSBLDD 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Unlike the single-row builders, this adds one table row per BMSBLDD row, in person_seq
    ''' order, so every entry appears in the report, not only the first person.
    ''' </summary>
    Public Sub SetJSONDataGrid_BMSBLDD(ByRef MyTable As DataTable)
        Dim ds As New DataSet
        Dim strSQL As String = "SELECT * from BMSBLDD WHERE INDEX_KEY=? order by person_seq "
        connection4.Open()
        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connection4)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()

        For Each dRow In ds.Tables(0).Rows
            Dim StruleText1 As String = ""
            ' A non-empty code is split into its first character (CODE_SEQ) and the rest (SUB_SEQ)
            ' for the STC lookup, and they bind in that order. For example, 'B01' asks for
            ' CODE_SEQ 'B' with SUB_SEQ '01', and a one-character code asks with an empty SUB_SEQ.
            ' A DBNull code becomes '' through ToString and takes the empty branch.
            If dRow("STORY_CODE").ToString.Equals("") Then
                StruleText1 = ""
            Else
                StruleText1 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STC' AND CODE_SEQ=? AND SUB_SEQ = ?", dRow("STORY_CODE").ToString.Substring(0, 1), dRow("STORY_CODE").ToString.Remove(0, 1))
            End If


            '-----逐一一行一行填入欄位並顯示------
            MyTable.Rows.Add(dRow("INDEX_KEY").ToString _
                             , StruleText1 _
                             , dRow("STORY_AREA_OLD").ToString _
                             , dRow("STORY_AREA_NEW").ToString _
                             , dRow("STORY_LOCATE").ToString _
                             , dRow("STORY_USAGE_NEW_DESC").ToString _
                             )
        Next
        connection4.Close()

    End Sub


    '基本資料-建照主檔
    Public Sub SetDataGridPrivate_BMSBLD_BLK(ByRef MyTable As DataTable)

        ' Column order must match the Rows.Add list in SetJSONDataGrid_BMSBLD_BLK. STAIR_CODE
        ' holds the decoded description.
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "STAIR_CODE"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BLK_NAME"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        'BMSBLD_BLK
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BLK_CLASS"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BLK_PLACE"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BLK_NUM"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BLK_UNIT"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

    End Sub
    '主檔標題
    Public Function PrintWork_BMSBLD_BLK() As DataTable
        ' Same pattern as PrintWork_BMSBLDD. It produces BMSBLD_BLK_i80_A0, and on error it shows
        ' a message and returns Nothing.
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSBLD_BLK(MyTable)
            Call SetJSONDataGrid_BMSBLD_BLK(MyTable)
            MyTable.TableName = "BMSBLD_BLK_i80_A0"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSBLD_BLK 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Adds one row per BMSBLD_BLK row in person_seq order. STAIR_CODE is decoded with the same
    ''' first-character split and STC lookup as STORY_CODE. The BLK_* fields are copied as text.
    ''' </summary>
    Public Sub SetJSONDataGrid_BMSBLD_BLK(ByRef MyTable As DataTable)
        Dim ds As New DataSet
        Dim strSQL As String = "SELECT * from BMSBLD_BLK WHERE INDEX_KEY=? order by person_seq "
        connection5.Open()
        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connection5)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()

        For Each dRow In ds.Tables(0).Rows
            Dim StruleText1 As String = ""
            If dRow("STAIR_CODE").ToString.Equals("") Then
                StruleText1 = ""
            Else
                StruleText1 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STC' AND CODE_SEQ=? AND SUB_SEQ = ?", dRow("STAIR_CODE").ToString.Substring(0, 1), dRow("STAIR_CODE").ToString.Remove(0, 1))
            End If
            '-----逐一一行一行填入欄位並顯示------
            MyTable.Rows.Add(dRow("INDEX_KEY").ToString _
                             , StruleText1 _
                             , dRow("BLK_NAME").ToString _
                             , dRow("BLK_CLASS").ToString _
                             , dRow("BLK_PLACE").ToString _
                             , dRow("BLK_NUM").ToString _
                             , dRow("BLK_UNIT").ToString _
                             )
        Next
        connection5.Close()
    End Sub

    ''' <summary>
    ''' Returns the CODE_DESC of the last matching BLDCODE row, or '' when nothing matches or the
    ''' query fails. The caller's text is appended to the SQL unchanged and no parameters are bound.
    ''' The declaration has no return type, so callers receive the string as an Object.
    ''' </summary>
    Public Function GetBLDCODE_DESC(ByVal s_sql_where As String)

        Dim back_Text As String = ""

        Try
            connection0.Open()
            '表格初始
            Dim ds As DataSet
            ds = New DataSet
            Dim strSQL As String = "SELECT CODE_DESC FROM BLDCODE WHERE " & s_sql_where & ""
            Dim dataAdapter As System.Data.OleDb.OleDbDataAdapter
            Dim dataRow As System.Data.DataRow
            dataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, connection0)    '建立資料集
            ds = New DataSet
            dataAdapter.Fill(ds)
            For Each dataRow In ds.Tables(0).Rows
                back_Text = dataRow("CODE_DESC").ToString

            Next
            ' connection0 is closed on both the success and the failure path, so the next lookup
            ' can open it again.
            connection0.Close()
            dataAdapter.Dispose()
        Catch exception As Exception
            connection0.Close()
            MessageBox.Show(exception.Message)
        End Try
        Return back_Text

    End Function

    ''' <summary>
    ''' Runs SELECT CODE_DESC FROM BLDCODE WHERE s_sql_where, binding each value to the next ? in
    ''' order. For example, ("code_type='ZON' AND CODE_SEQ=?", "400") binds '400' to the one marker.
    ''' It returns the matched description, or '' when nothing matches.
    ''' </summary>
    Private Function GetBLDCODE_DESC_ARGS(ByVal s_sql_where As String, ByVal ParamArray values() As String) As String

        Dim back_Text As String = ""

        Try
            ' Open throws if connection0 is already open, so these lookups cannot be nested. Every
            ' caller finishes one lookup before it starts the next.
            connection0.Open()
            Dim ds As New DataSet
            Dim strSQL As String = "SELECT CODE_DESC FROM BLDCODE WHERE " & s_sql_where
            Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connection0)
            ' The count of values must equal the count of ? marks. STC and SEC lookups pass two
            ' values, ZON, WORD and KIN lookups pass one. The P0, P1 names are labels only,
            ' because OLE DB binds by position.
            For i As Integer = 0 To values.Length - 1
                dataAdapter.SelectCommand.Parameters.AddWithValue("P" & i, values(i))
            Next
            dataAdapter.Fill(ds)
            ' When several BLDCODE rows match, each one overwrites back_Text, so the last row
            ' returned decides the description.
            For Each dataRow As System.Data.DataRow In ds.Tables(0).Rows
                back_Text = dataRow("CODE_DESC").ToString
            Next
            connection0.Close()
            dataAdapter.Dispose()
        Catch exception As Exception
            ' On failure the message is shown and back_Text is still returned, normally ''. The
            ' calling reader then continues with an empty description.
            connection0.Close()
            MessageBox.Show(exception.Message)
        End Try
        Return back_Text

    End Function

    ''' <summary>
    ''' Builds the C21-1-E1 report from three tables: the single BMSP01-based row, the BMSSTAIR
    ''' floor rows and the BMSMEMO notes. It exports renovation_i80_C21_1_E1.png and renames it.
    ''' Unlike Button1_Click, a failed rename here reaches the outer Catch, so the form stays open.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Call SetDBconnection()

        Try
            Dim sPath As String = SystemPath & "\i80print"
            If Not System.IO.Directory.Exists(sPath) Then
                My.Computer.FileSystem.CreateDirectory(sPath) '建立資料
            End If
            Dim sePath As String = SystemPath & "\i80pdf"
            If Not System.IO.Directory.Exists(sePath) Then
                My.Computer.FileSystem.CreateDirectory(sePath) '建立資料
            End If
            connectionA0.Close()
            ' The three builders run one after another on the fresh connections from
            ' SetDBconnection. Any builder that fails returns Nothing after its own message, and
            ' the matching Tables.Add then throws into the Catch below.
            PrintTableWork_C21_1_E1 = PrintWork_C21_1_E1() '項目欄位資料  

            PrintTableWork_BMSSTAIR_C21_1_E1 = PrintWorkBMSSSTAIR_C21_1_E1() '項目欄位資料  

            PrintTableWork_BMSMEMO_C21_1_E1 = PrintWorkBMSMEMO_C21_1_E1() '項目欄位資料  


            '
            Dim report1 As New FastReport.Report()
            '
            report1.Load(SystemPath & "\fsrp\renovation_i80_C21_1_E1.frx")
            '
            Dim dataSet1 As New DataSet()
            dataSet1.Tables.Add(PrintTableWork_C21_1_E1)

            Dim dataSet2 As New DataSet()
            dataSet2.Tables.Add(PrintTableWork_BMSSTAIR_C21_1_E1)

            Dim dataSet3 As New DataSet()
            dataSet3.Tables.Add(PrintTableWork_BMSMEMO_C21_1_E1)


            ' The names BMSP01_i80_C21_1_E1, BMSSTAIR_i80_C21_1_E1 and BMSMEMO_i80_C21_1_E1 must
            ' equal both the TableName each builder sets and the sources defined in
            ' renovation_i80_C21_1_E1.frx.
            report1.RegisterData(dataSet1)
            report1.GetDataSource("BMSP01_i80_C21_1_E1").Enabled = True


            report1.RegisterData(dataSet2)
            report1.GetDataSource("BMSSTAIR_i80_C21_1_E1").Enabled = True


            report1.RegisterData(dataSet3)
            report1.GetDataSource("BMSMEMO_i80_C21_1_E1").Enabled = True

            report1.Prepare()

            Dim export = New FastReport.Export.Image.ImageExport()
            export.Resolution = 250

            ' The file name is fixed on this path and does not depend on strType. A second run
            ' finds the .0.png from the first and fails at the rename below.
            report1.Export(export, SystemPath & "\i80print\renovation_i80_C21_1_E1.png")
            '更名
            Rename(SystemPath & "\i80print\renovation_i80_C21_1_E1.png", SystemPath & "\i80print\renovation_i80_C21_1_E1.0.png")


            dataSet1 = Nothing


            report1.Dispose()
            Me.Close()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the same columns and runs the same BMSP01, BMSP02, BMSLAN and BMSBASE queries as
    ''' PrintWork_I40_17. Only the table name differs, and that name ties the table to the C21-1-E1
    ''' template.
    ''' </summary>
    Public Function PrintWork_C21_1_E1() As DataTable
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSP01(MyTable)
            Call SetJSONDataGrid_BMSP01(MyTable)
            MyTable.TableName = "BMSP01_i80_C21_1_E1"
            Return MyTable
        Catch ex As Exception
            connectionA1.Close()
            MessageBox.Show("發生 BMSP01_i80_C21_1_E1 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Column order must match the Rows.Add argument list in SetJSONDataGrid_BMSP01 exactly. That
    ''' single row is filled from BMSP01, BMSP02, BMSLAN and BMSBASE.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSP01(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)


        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP01_CNAME"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP01_IDENTIFY_NO"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP01_TEL_NO"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' The three address columns hold texts assembled from a zone code, its description and
        ' combAddr's output, up to 200 characters each.
        idsc.ColumnName = "BMSP01_O_ADDR"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP01_H_ADDR"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP01_ADDR"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_OFFICE_NAME"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_C_NAME"
        idsc.MaxLength = 120
        MyTable.Columns.Add(idsc)


        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_COM_ID_WORD"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_COM_ID_NO"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_COM_ID_NO1"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_TEL_NO"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_COM_ZIP"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_COM_ADDRESS"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSLAN_DIST"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSLAN_SECTION"
        idsc.MaxLength = 30
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSLAN_ROAD_NO1"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSLAN_ROAD_NO2"
        idsc.MaxLength = 10
        MyTable.Columns.Add(idsc)

        'BMSBASE_USE_CATEGORY_CODE1
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSBASE_USE_CATEGORY_CODE1"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSBASE_LICENSE"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSBASE_LICENSE_OLD"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        ' The three *_DESC columns come after the BMSBASE columns, so their values must be the
        ' last three Rows.Add arguments in SetJSONDataGrid_BMSP01, in this order.
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_COM_ZIP_DESC"
        idsc.MaxLength = 50
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSP02_COM_ID_WORD_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSLAN_DIST_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

    End Sub
    ''' <summary>
    ''' Adds the BMSP02 fields of the person_seq 1 row to fsetBMSP0102Data. With no row the fields
    ''' keep their earlier values; with several, the last row wins. Errors are shown and not
    ''' rethrown, so SetJSONDataGrid_BMSP01 still adds its row.
    ''' </summary>
    Public Sub GetBMSP02()
        Dim ds As DataSet
        Dim strSQL As String = "SELECT * FROM BMSP02 WHERE INDEX_KEY=? AND person_seq =1 "
        Dim dataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim dataRow As System.Data.DataRow
        Try
            connection2.Open()
            ds = New DataSet
            dataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, connection0)    '建立資料集
            dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
            ds = New DataSet
            dataAdapter.Fill(ds)

            For Each dataRow In ds.Tables(0).Rows

                fsetBMSP0102Data.FBMSP02_OFFICE_NAME = dataRow("OFFICE_NAME").ToString
                fsetBMSP0102Data.FBMSP02_C_NAME = dataRow("CNAME").ToString
                '
                fsetBMSP0102Data.FBMSP02_COM_ID_WORD_DESC = GetBLDCODE_DESC_ARGS("code_type='WORD' AND CODE_SEQ=?", dataRow("COM_ID_WORD").ToString)
                fsetBMSP0102Data.FBMSP02_COM_ID_WORD = dataRow("COM_ID_WORD").ToString
                fsetBMSP0102Data.FBMSP02_COM_ID_NO = dataRow("COM_ID_NO").ToString
                fsetBMSP0102Data.FBMSP02_COM_ID_NO1 = dataRow("COM_ID_NO1").ToString
                ' FBMSP02_COM_ID_WORD_DESC first holds the WORD lookup and is then overwritten
                ' with the full certificate text. Example: description "X", area "A", COM_ID_NO
                ' "123" and COM_ID_NO1 "2" give "X字第A123-2號". Unlike COM_ID in
                ' SetJSONDataGrid_BMSBLD, the number is not zero-padded.
                If dataRow("COM_ID_NO1").ToString.Equals("") Then
                    fsetBMSP0102Data.FBMSP02_COM_ID_WORD_DESC = fsetBMSP0102Data.FBMSP02_COM_ID_WORD_DESC & "字第" & dataRow("COM_ID_AREA").ToString & dataRow("COM_ID_NO").ToString & "號"
                Else
                    fsetBMSP0102Data.FBMSP02_COM_ID_WORD_DESC = fsetBMSP0102Data.FBMSP02_COM_ID_WORD_DESC & "字第" & dataRow("COM_ID_AREA").ToString & dataRow("COM_ID_NO").ToString & "-" & dataRow("COM_ID_NO1").ToString & "號"

                End If

                '
                fsetBMSP0102Data.FBMSP02_TEL_NO = dataRow("TEL_NO").ToString
                '
                fsetBMSP0102Data.FBMSP02_COM_ZIP = dataRow("COM_ZIP").ToString
                '
                fsetBMSP0102Data.FBMSP02_COM_ZIP_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dataRow("COM_ZIP").ToString)


                '
                fsetBMSP0102Data.FBMSP02_COM_ADDRESS = dataRow("COM_ADDRESS").ToString
            Next
            connection2.Close()
            dataAdapter.Dispose()
        Catch exception As Exception
            MessageBox.Show(exception.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the land fields of the person_seq 1 BMSLAN row, together with a combined land text that
    ''' the report shows as one value. With no row the fields keep their earlier values; errors are
    ''' shown and not rethrown.
    ''' </summary>
    Public Sub GetBMSLAN()
        Dim ds As DataSet
        Dim strSQL As String = "SELECT * FROM BMSLAN WHERE INDEX_KEY=? AND person_seq =1 "
        Dim dataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim dataRow As System.Data.DataRow
        Try
            connection3.Open()
            ds = New DataSet
            dataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, connection3)    '建立資料集
            dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
            ds = New DataSet
            dataAdapter.Fill(ds)

            For Each dataRow In ds.Tables(0).Rows


                fsetBMSP0102Data.FBMSLAN_DIST = dataRow("DIST").ToString
                fsetBMSP0102Data.FBMSLAN_SECTION = dataRow("SECTION").ToString
                fsetBMSP0102Data.FBMSLAN_ROAD_NO1 = dataRow("ROAD_NO1").ToString
                fsetBMSP0102Data.FBMSLAN_ROAD_NO2 = dataRow("ROAD_NO2").ToString
                If dataRow("ROAD_NO2").ToString.Equals("") Then
                    ' The text is zone description + section description + ROAD_NO1, an optional
                    ' '-' + ROAD_NO2, then 地號. For example, 'Z', 'S', '12' and '3' give
                    ' 'ZS12-3地號', and an empty ROAD_NO2 gives 'ZS12地號'. The SEC lookup binds DIST
                    ' to CODE_SEQ and SECTION to SUB_SEQ, in that order.
                    fsetBMSP0102Data.FBMSLAN_DIST_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dataRow("DIST").ToString) + _
                                                         GetBLDCODE_DESC_ARGS("code_type='SEC' AND CODE_SEQ=? AND SUB_SEQ=?", dataRow("DIST").ToString, dataRow("SECTION").ToString) + _
                                                         dataRow("ROAD_NO1").ToString + _
                                                         "地號"
                Else
                    fsetBMSP0102Data.FBMSLAN_DIST_DESC = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dataRow("DIST").ToString) + _
                                                         GetBLDCODE_DESC_ARGS("code_type='SEC' AND CODE_SEQ=? AND SUB_SEQ=?", dataRow("DIST").ToString, dataRow("SECTION").ToString) + _
                                                         dataRow("ROAD_NO1").ToString + _
                                                         "-" + _
                                                         dataRow("ROAD_NO2").ToString + _
                                                         "地號"
                End If

            Next
            connection3.Close()
            dataAdapter.Dispose()
        Catch exception As Exception
            MessageBox.Show(exception.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads BMSBASE for the key with no person filter, and every row overwrites the three fields,
    ''' so the last row wins. The use category is decoded from KIN codes limited to SUB_SEQ1 'I80',
    ''' which differs from the 'I40' lookups in SetJSONDataGrid_BMSBASE_I40_17.
    ''' </summary>
    Public Sub GetBMSBASE()
        Dim ds As DataSet
        Dim strSQL As String = "SELECT * FROM BMSBASE WHERE INDEX_KEY=? "
        Dim dataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim dataRow As System.Data.DataRow
        Try
            connection1.Open()
            dataAdapter = New System.Data.OleDb.OleDbDataAdapter(strSQL, connection1)    '建立資料集
            dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
            ds = New DataSet
            dataAdapter.Fill(ds)

            For Each dataRow In ds.Tables(0).Rows
                fsetBMSP0102Data.FBMSBASE_USE_CATEGORY_CODE1 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='KIN' AND SUB_SEQ1='I80' AND CODE_SEQ=?", dataRow("USE_CATEGORY_CODE1").ToString)
                fsetBMSP0102Data.FBMSBASE_LICENSE = dataRow("LICENSE_USE").ToString
                fsetBMSP0102Data.FBMSBASE_LICENSE_OLD = dataRow("LICENSE_OLD").ToString

            Next

            connection1.Close()
            dataAdapter.Dispose()
        Catch exception As Exception
            MessageBox.Show(exception.Message)
        End Try
    End Sub
    '合併地址
    Public Function combAddr(ByVal s_ADD1 As String, ByVal s_ADD2 As String, ByVal s_ADD3 As String, ByVal s_ADD4 As String, ByVal s_ADD5 As String, ByVal s_ADD6 As String, ByVal s_ADD6_1 As String, ByVal s_ADD7 As String, ByVal s_ADD7_1 As String, ByVal s_ADD8 As String, ByVal s_ADD9 As String)
        ' Joins address parts into one string. Parts 1 and 2 come as given, then 巷, 弄, 號 with an
        ' optional '-' part 6, 之 suffixes, floor or basement, and room. For example,
        ' ('A','B','5','3','12','','','B2','','','') gives 'AB5巷3弄12號地下2層'. An empty part adds
        ' nothing.
        Dim s_ADD As String = ""

        s_ADD = s_ADD & s_ADD1 & s_ADD2
        '
        If Not s_ADD3 = "" Then
            s_ADD = s_ADD & s_ADD3 & "巷"
        End If
        '
        If Not s_ADD4 = "" Then
            '特殊處理case : 解決弄被顯示成衖 
            Dim s_split() As String = s_ADD4.Split("弄")
            ' A lane value that already contains 弄 or 衖 is used as is, so '3衖' does not become
            ' '3衖弄'. Any other value gets 弄 appended.
            Dim s_split1() As String = s_ADD4.Split("衖")
            If s_split.Length > 1 Or s_split1.Length > 1 Then
                s_ADD = s_ADD & s_ADD4
            Else
                s_ADD = s_ADD & s_ADD4 & "弄"
            End If
        End If

        ' Part 6 is printed only together with part 5: '12' and '4' give '12-4號'. A part 6 without
        ' part 5 is dropped, and so is its 號.
        If Not s_ADD5 = "" And Not s_ADD6 = "" Then
            s_ADD = s_ADD & s_ADD5 & "-" & s_ADD6 & "號"
        ElseIf Not s_ADD5 = "" And s_ADD6 = "" Then
            s_ADD = s_ADD & s_ADD5 & "號"
        End If
        '如果auth_eds.ADD6_1不為空，要筆記完整地址增加"之x"
        If Not s_ADD6_1 = "" Then
            ' 之 plus part 6_1 gets a trailing ', ' only when a floor, floor suffix or room
            ' follows, for example '12號之1, 4樓'.
            If s_ADD7 = "" And s_ADD7_1 = "" And s_ADD8 = "" Then
                s_ADD = s_ADD & "之" & s_ADD6_1
            Else
                s_ADD = s_ADD & "之" & s_ADD6_1 & ", "
            End If

        End If
        'doctor_adr增加index(7) + "樓"：
        If Not s_ADD7 = "" Then
            ' A floor value starting with an uppercase B is a basement, so 'B1' becomes '地下1層'
            ' while '4' becomes '4樓'. Only the first character is tested, so 'b1' is printed as
            ' 'b1樓'.
            Dim yData As String = s_ADD7.Substring(0, 1)
            If yData = "B" Then
                s_ADD = s_ADD & "地下" & s_ADD7.Substring(1) & "層"
            Else
                s_ADD = s_ADD & s_ADD7 & "樓"
            End If
        End If
        '如果auth_eds.ADD7_1不為空，要筆記完整地址增加"之x"
        If Not s_ADD7_1 = "" Then
            ' The 之 suffix of the floor gets ', ' only when a room follows, for example '4樓之2,
            ' 5室'.
            If s_ADD8 = "" Then
                s_ADD = s_ADD & "之" & s_ADD7_1
            Else
                s_ADD = s_ADD & "之" & s_ADD7_1 & ", "
            End If

        End If
        If Not s_ADD8 = "" Then
            ' A room value that contains 附 is used as is. Any other value gets 室, so '5' becomes
            ' '5室'.
            Dim s_split() As String = s_ADD8.Split("附")
            If s_split.Length = 1 Then
                s_ADD = s_ADD & s_ADD8 & "室"
            Else
                s_ADD = s_ADD & s_ADD8
            End If
        End If

        Return s_ADD
    End Function
    '-----C21-1-E1 資料內容-----
    Public Sub SetJSONDataGrid_BMSP01(ByRef MyTable As DataTable)
        ' Builds the one row shared by the C21-1-E1 and I40 reports. It copies the person_seq 1
        ' BMSP01 row into fsetBMSP0102Data, lets GetBMSP02, GetBMSLAN and GetBMSBASE add their
        ' parts, and adds the row after all three. connectionA1 stays open during those calls,
        ' which works because they use other connections.
        Dim ds As New DataSet
        Dim strSQL As String = "SELECT A.*  from BMSP01 A  WHERE A.INDEX_KEY=? AND person_seq =1 "
        connectionA1.Open()

        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA1)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()

        For Each dRow In ds.Tables(0).Rows
            fsetBMSP0102Data.FBMSP01_INDEX_KEY = dRow("INDEX_KEY").ToString
            fsetBMSP0102Data.FBMSP01_CNAME = dRow("CNAME").ToString
            fsetBMSP0102Data.FBMSP01_IDENTIFY_NO = dRow("IDENTIFY_NO").ToString
            fsetBMSP0102Data.FBMSP01_TEL_NO = dRow("TEL_NO").ToString
            Dim s_ADDRADR As String
            Dim s_ZADDRADR As String
            '戶籍地址
            s_ADDRADR = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("O_ADDRADR").ToString)
            ' Each address is the raw zone code, then its ZON description, then the combAddr text.
            ' For example, code '400', description 'D' and parts giving 'AB12號' produce
            ' '400DAB12號'. The O_, H_ and unprefixed address fields are handled alike.
            fsetBMSP0102Data.FBMSP01_O_ADDR = dRow("O_ADDRADR").ToString & s_ADDRADR + combAddr(dRow("O_ADDRAD1").ToString, dRow("O_ADDRAD2").ToString, dRow("O_ADDRAD3").ToString, dRow("O_ADDRAD4").ToString, dRow("O_ADDRAD5").ToString, dRow("O_ADDRAD6").ToString, dRow("O_ADDRAD6_1").ToString, dRow("O_ADDRAD7").ToString, dRow("O_ADDRAD7_1").ToString, dRow("O_ADDRAD8").ToString, dRow("O_ADDRAD9").ToString)

            '通訊地址
            s_ZADDRADR = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("H_ADDRADR").ToString)
            fsetBMSP0102Data.FBMSP01_H_ADDR = dRow("H_ADDRADR").ToString & s_ZADDRADR + combAddr(dRow("H_ADDRAD1").ToString, dRow("H_ADDRAD2").ToString, dRow("H_ADDRAD3").ToString, dRow("H_ADDRAD4").ToString, dRow("H_ADDRAD5").ToString, dRow("H_ADDRAD6").ToString, dRow("H_ADDRAD6_1").ToString, dRow("H_ADDRAD7").ToString, dRow("H_ADDRAD7_1").ToString, dRow("H_ADDRAD8").ToString, dRow("H_ADDRAD9").ToString)


            '通訊地址
            Dim s_BADDRADR As String = GetBLDCODE_DESC_ARGS("code_type='ZON' AND CODE_SEQ=?", dRow("ADDRADR").ToString)
            fsetBMSP0102Data.FBMSP01_ADDR = dRow("ADDRADR").ToString & s_BADDRADR _
            + combAddr(dRow("ADDRAD1").ToString, dRow("ADDRAD2").ToString, dRow("ADDRAD3").ToString, dRow("ADDRAD4").ToString, dRow("ADDRAD5").ToString, dRow("ADDRAD6").ToString, dRow("ADDRAD6_1").ToString, dRow("ADDRAD7").ToString, dRow("ADDRAD7_1").ToString, dRow("ADDRAD8").ToString, dRow("ADDRAD9").ToString)

        Next


        ' Each of these calls catches its own errors. A failing BMSP02, BMSLAN or BMSBASE query
        ' leaves its fields at earlier values, but the row is still added below.
        Call GetBMSP02()
        Call GetBMSLAN()
        Call GetBMSBASE()


        '-----逐一一行一行填入欄位並顯示------
        MyTable.Rows.Add(fsetBMSP0102Data.FBMSP01_INDEX_KEY _
                        , fsetBMSP0102Data.FBMSP01_CNAME _
                        , fsetBMSP0102Data.FBMSP01_IDENTIFY_NO _
                        , fsetBMSP0102Data.FBMSP01_TEL_NO _
                        , fsetBMSP0102Data.FBMSP01_O_ADDR _
                        , fsetBMSP0102Data.FBMSP01_H_ADDR _
                        , fsetBMSP0102Data.FBMSP01_ADDR _
                        , fsetBMSP0102Data.FBMSP02_OFFICE_NAME _
                        , fsetBMSP0102Data.FBMSP02_C_NAME _
                        , fsetBMSP0102Data.FBMSP02_COM_ID_WORD _
                        , fsetBMSP0102Data.FBMSP02_COM_ID_NO _
                        , fsetBMSP0102Data.FBMSP02_COM_ID_NO1 _
                        , fsetBMSP0102Data.FBMSP02_TEL_NO _
                        , fsetBMSP0102Data.FBMSP02_COM_ZIP _
                        , fsetBMSP0102Data.FBMSP02_COM_ADDRESS _
                        , fsetBMSP0102Data.FBMSLAN_DIST _
                        , fsetBMSP0102Data.FBMSLAN_SECTION _
                        , fsetBMSP0102Data.FBMSLAN_ROAD_NO1 _
                        , fsetBMSP0102Data.FBMSLAN_ROAD_NO2 _
                        , fsetBMSP0102Data.FBMSBASE_USE_CATEGORY_CODE1 _
                        , fsetBMSP0102Data.FBMSBASE_LICENSE _
                        , fsetBMSP0102Data.FBMSBASE_LICENSE_OLD _
                        , fsetBMSP0102Data.FBMSP02_COM_ZIP_DESC _
                        , fsetBMSP0102Data.FBMSP02_COM_ID_WORD_DESC _
                        , fsetBMSP0102Data.FBMSLAN_DIST_DESC _
                         )
        ' connectionA1 has to be closed here. On the C21-1-E1 path, SetJSONDataGrid_BMSSSTAIR
        ' opens the same connection next, and Open on an open connection throws.
        connectionA1.Close()
    End Sub

    '主檔標題
    Public Function PrintWorkBMSSSTAIR_C21_1_E1() As DataTable
        ' Builds BMSSTAIR_i80_C21_1_E1. Its Catch closes connectionA1, the connection
        ' SetJSONDataGrid_BMSSSTAIR opens, so a failure in the middle of reading does not leave it
        ' open.
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSSSTAIR(MyTable)
            Call SetJSONDataGrid_BMSSSTAIR(MyTable)
            MyTable.TableName = "BMSSTAIR_i80_C21_1_E1"
            Return MyTable
        Catch ex As Exception
            connectionA1.Close()
            MessageBox.Show("發生 BMSSTAIR_C21_1_E1 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Column order must match the Rows.Add list in SetJSONDataGrid_BMSSSTAIR.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSSSTAIR(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_CODE"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_ARCE_OLD"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_USAGE_CODE1_DESC_OLD"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_USAGE_CODE1_OLD"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_AREA"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_USAGE_CODE1_DESC"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_USAGE_CODE1"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)


        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' The three *_TEAR columns are ordered code, height, area, and the Rows.Add list in
        ' SetJSONDataGrid_BMSSSTAIR passes them in that same order.
        idsc.ColumnName = "BMSSTAIR_STORY_CODE_TEAR"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_HEIGHT_TEAR"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_AREA_TEAR"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

    End Sub
    '-----資料內容-----
    Public Sub SetJSONDataGrid_BMSSSTAIR(ByRef MyTable As DataTable)
        ' Adds one table row per BMSSTAIR row in person_seq order. STORY_CODE and STORY_CODE_TEAR
        ' are each decoded with the first-character split and an STC lookup. Areas, usage codes
        ' and tear values are copied as text, with no rounding and no total row.
        Dim ds As New DataSet
        'INDEX_KEY,PERSON_SEQ,STORY_CODE,STORY_CODE_OLD,STORY_AREA_OLD,STORY_HEIGHT_OLD,STORY_AREA,STORY_HEIGHT,USE_CATEGORY_CODE1,
        'USE_CATEGORY_CODE2,USE_CATEGORY_CODE3,USAGE_CODE1_DESC1,USAGE_CODE1_DESC2,USAGE_CODE1_DESC3,USAGE_CODE1_DESC4,USAGE_CODE1_DESC5,
        'USAGE_CODE1,USAGE_CODE2,USAGE_CODE3,STORY_CODE_TEAR,STORY_AREA_TEAR,STORY_HEIGHT_TEAR,sp_zone,or_kind,OLD_CODE,ORDER_NO

        Dim strSQL As String = "SELECT A.*  from BMSSTAIR A  WHERE A.INDEX_KEY=? order by person_seq"
        connectionA1.Open()

        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA1)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()

        For Each dRow In ds.Tables(0).Rows
            Dim StruleText1 As String = "" '地上、夾層；地下、夾層
            Dim StruleText2 As String = "" '較露路先
            If dRow("STORY_CODE").ToString.Equals("") Then
                StruleText1 = ""
            Else
                StruleText1 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STC' AND CODE_SEQ=? AND SUB_SEQ = ?", dRow("STORY_CODE").ToString.Substring(0, 1), dRow("STORY_CODE").ToString.Remove(0, 1))
            End If

            ' An empty STORY_CODE_TEAR gives an empty description without a query. A one-character
            ' code is looked up with an empty SUB_SEQ.
            If dRow("STORY_CODE_TEAR").ToString.Equals("") Then
                StruleText2 = ""
            Else
                StruleText2 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STC' AND CODE_SEQ=? AND SUB_SEQ = ?", dRow("STORY_CODE_TEAR").ToString.Substring(0, 1), dRow("STORY_CODE_TEAR").ToString.Remove(0, 1))
            End If

            'BMSSTAIR
            fsetBMSSTAIRData.FBMSSTAIR_INDEX_KEY = dRow("INDEX_KEY").ToString
            fsetBMSSTAIRData.FBMSSTAIR_STORY_CODE = StruleText1
            fsetBMSSTAIRData.FBMSSTAIR_STORY_ARCE_OLD = dRow("STORY_AREA_OLD").ToString
            fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1_DESC_OLD = dRow("USAGE_CODE1_DESC_OLD").ToString
            fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1_OLD = dRow("USAGE_CODE1_OLD").ToString
            fsetBMSSTAIRData.FBMSSTAIR_STORY_AREA = dRow("STORY_AREA").ToString
            fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1_DESC = dRow("USAGE_CODE1_DESC").ToString
            fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1 = dRow("USAGE_CODE1").ToString
            ' The holder fields for the tear values have no F prefix, unlike the others. The
            ' Rows.Add list below has to use these exact names.
            fsetBMSSTAIRData.BMSSTAIR_STORY_CODE_TEAR = StruleText2
            fsetBMSSTAIRData.BMSSTAIR_STORY_AREA_TEAR = dRow("STORY_AREA_TEAR").ToString
            fsetBMSSTAIRData.BMSSTAIR_STORY_HEIGHT_TEAR = dRow("STORY_HEIGHT_TEAR").ToString


            '-----逐一一行一行填入欄位並顯示------
            MyTable.Rows.Add(fsetBMSSTAIRData.FBMSSTAIR_INDEX_KEY _
                             , fsetBMSSTAIRData.FBMSSTAIR_STORY_CODE _
                             , fsetBMSSTAIRData.FBMSSTAIR_STORY_ARCE_OLD _
                             , fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1_DESC_OLD _
                             , fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1_OLD _
                             , fsetBMSSTAIRData.FBMSSTAIR_STORY_AREA _
                             , fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1_DESC _
                             , fsetBMSSTAIRData.FBMSSTAIR_USAGE_CODE1 _
                             , fsetBMSSTAIRData.BMSSTAIR_STORY_CODE_TEAR _
                             , fsetBMSSTAIRData.BMSSTAIR_STORY_HEIGHT_TEAR _
                             , fsetBMSSTAIRData.BMSSTAIR_STORY_AREA_TEAR _
                             )
        Next
        connectionA1.Close()

    End Sub

    '主檔標題
    Public Function PrintWorkBMSMEMO_C21_1_E1() As DataTable
        ' Builds the same columns and rows as PrintWorkBMSMEMO_I40_17. Only the table name
        ' differs, matching the C21-1-E1 template's source.
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSMEMO(MyTable)
            Call SetJSONDataGrid_BMSMEMO(MyTable)
            MyTable.TableName = "BMSMEMO_i80_C21_1_E1"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSMEMO_i80_C21_1_E1 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' A single text column DESE of up to 200 characters. A longer memo makes Rows.Add throw, and
    ''' the calling PrintWork wrapper returns Nothing.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSMEMO(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "DESE"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

    End Sub
    '-----資料內容-----
    Public Sub SetJSONDataGrid_BMSMEMO(ByRef MyTable As DataTable)
        ' Reads BMSMEMO rows in person_seq order on connectionA2 and adds one row per memo.
        Dim ds As New DataSet
        'DESE
        Dim strSQL As String = "SELECT A.*  from BMSMEMO A  WHERE A.INDEX_KEY=? order by person_seq"
        connectionA2.Open()

        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA2)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()
        ' With no memo rows a single empty row is still added, so the memo table always has at
        ' least one row.
        If ds.Tables(0).Rows.Count = 0 Then
            fsetBMSMEMOData.FBMSMEMO_DESE = ""
            '空白行
            MyTable.Rows.Add(fsetBMSMEMOData.FBMSMEMO_DESE)

        Else
            For Each dRow In ds.Tables(0).Rows
                'BMSSTAIR
                fsetBMSMEMOData.FBMSMEMO_DESE = dRow("DESE").ToString
                MyTable.Rows.Add(fsetBMSMEMOData.FBMSMEMO_DESE)
            Next
        End If
        connectionA2.Close()
    End Sub

    ''' <summary>
    ''' Builds the I40_17 or I40_18 report from six tables: the BMSP01 row, memos, BMSBASE, BMSSTAIR
    ''' floors with a total row, and the BMSP03 and BMSP04 lists. All six are built and registered
    ''' for either type; strType only picks the template and output file.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Call SetDBconnection()
        Try
            Dim sPath As String = SystemPath & "\i80print"
            If Not System.IO.Directory.Exists(sPath) Then
                My.Computer.FileSystem.CreateDirectory(sPath) '建立資料
            End If
            Dim sePath As String = SystemPath & "\i80pdf"
            If Not System.IO.Directory.Exists(sePath) Then
                My.Computer.FileSystem.CreateDirectory(sePath) '建立資料
            End If
            connectionA0.Close()
            ' Builders run in this order: BMSP01 on connectionA1, memo on A2, BMSBASE on A3, then
            ' floors, BMSP03 and BMSP04 on A4. Each closes its connection before the next builder
            ' opens one.
            PrintTableWork_I40_17 = PrintWork_I40_17() '項目欄位資料  
            PrintTableWork_BMSMEMO_I40_17 = PrintWorkBMSMEMO_I40_17() '項目欄位資料  
            PrintTableWork_BMSBASE_I40_17 = PrintWorkBMSBASE_I40_17() '項目欄位資料  
            PrintTableWork_BMSSSTAIR_I40_17 = PrintWorkBMSSSTAIR_I40_17() '項目欄位資料  
            PrintTableWork_BMSP03_I40_18 = PrintWorkBMSP03_I40_18() '項目欄位資料  
            PrintTableWork_BMSP04_I40_18 = PrintWorkBMSP04_I40_18() '項目欄位資料  

            '
            Dim report1 As New FastReport.Report()
            ' Any strType other than "I40_17" that reaches this point uses the I40_18 template.
            ' frmPccI80_Load only sends these two values here.
            If strType.Equals("I40_17") Then
                '
                report1.Load(SystemPath & "\fsrp\renovation_I40_17.frx")
            Else
                '
                report1.Load(SystemPath & "\fsrp\renovation_I40_18.frx")
            End If

            '
            Dim dataSet1 As New DataSet()
            dataSet1.Tables.Add(PrintTableWork_I40_17)

            Dim dataSet1_1 As New DataSet()
            dataSet1_1.Tables.Add(PrintTableWork_BMSSSTAIR_I40_17)

            Dim dataSet2 As New DataSet()
            dataSet2.Tables.Add(PrintTableWork_BMSMEMO_I40_17)

            Dim dataSet3 As New DataSet()
            dataSet3.Tables.Add(PrintTableWork_BMSBASE_I40_17)

            Dim dataSet4 As New DataSet()
            dataSet4.Tables.Add(PrintTableWork_BMSP03_I40_18)

            Dim dataSet5 As New DataSet()
            dataSet5.Tables.Add(PrintTableWork_BMSP04_I40_18)


            ' Six sources are registered. Each name must match both a builder's TableName and a
            ' source in the loaded template, or setting Enabled fails and the report is not
            ' produced.
            report1.RegisterData(dataSet1)
            report1.GetDataSource("BMSP01_I40_17").Enabled = True

            report1.RegisterData(dataSet1_1)
            report1.GetDataSource("BMSSSTAIR_I40_17").Enabled = True

            report1.RegisterData(dataSet2)
            report1.GetDataSource("BMSMEMO_I40_17").Enabled = True

            report1.RegisterData(dataSet3)
            report1.GetDataSource("BMSBASE_I40_17").Enabled = True

            report1.RegisterData(dataSet4)
            report1.GetDataSource("BMSP03_I40_18").Enabled = True

            report1.RegisterData(dataSet5)
            report1.GetDataSource("BMSP04_I40_18").Enabled = True


            report1.Prepare()

            Dim export = New FastReport.Export.Image.ImageExport()
            export.Resolution = 250

            ' The output name follows the same strType test as the template. For example, I40_18
            ' writes renovation_I40_18.png and renames it to renovation_I40_18.0.png. A failed
            ' rename falls to the outer Catch and the form stays open.
            If strType.Equals("I40_17") Then
                report1.Export(export, SystemPath & "\i80print\renovation_I40_17.png")

                '更名
                Rename(SystemPath & "\i80print\renovation_I40_17.png", SystemPath & "\i80print\renovation_I40_17.0.png")
            Else
                report1.Export(export, SystemPath & "\i80print\renovation_I40_18.png")

                '更名
                Rename(SystemPath & "\i80print\renovation_I40_18.png", SystemPath & "\i80print\renovation_I40_18.0.png")
            End If
            dataSet1 = Nothing


            report1.Dispose()
            Me.Close()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Uses the same builders as PrintWork_C21_1_E1, so the same BMSP01, BMSP02, BMSLAN and BMSBASE
    ''' queries run. Only the table name BMSP01_I40_17 differs.
    ''' </summary>
    Public Function PrintWork_I40_17() As DataTable
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSP01(MyTable)
            Call SetJSONDataGrid_BMSP01(MyTable)
            MyTable.TableName = "BMSP01_I40_17"
            Return MyTable
        Catch ex As Exception
            connectionA1.Close()
            MessageBox.Show("發生 BMSP01_I40_17 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '主檔標題
    Public Function PrintWorkBMSMEMO_I40_17() As DataTable
        ' Same memo table as the C21-1-E1 path, named BMSMEMO_I40_17. It is never empty because
        ' SetJSONDataGrid_BMSMEMO adds a blank row when there are no memos.
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSMEMO(MyTable)
            Call SetJSONDataGrid_BMSMEMO(MyTable)
            MyTable.TableName = "BMSMEMO_I40_17"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSMEMO_I40_17 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function

    '主檔標題
    Public Function PrintWorkBMSBASE_I40_17() As DataTable
        ' On error it returns Nothing after a message box, and Button3_Click's Tables.Add for this
        ' table then throws into its Catch.
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSBASE_I40_17(MyTable)
            Call SetJSONDataGrid_BMSBASE_I40_17(MyTable)
            MyTable.TableName = "BMSBASE_I40_17"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSBASE_I40_17 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Column order must match the Rows.Add list in SetJSONDataGrid_BMSBASE_I40_17. The last
    ''' column, FNOW_DATE, receives the generated date line, not a database field.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSBASE_I40_17(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "USE_CATEGORY_CODE1"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "USE_CATEGORY_CODE1_DESC"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        'USE_CATEGORY_CODE1_DESC
        'BASE_AREA_ARC,BASE_AREA_SHRINK,BASE_AREA_OTHER,BASE_AREA_TOTAL,UP_FLOOR_NO,DN_FLOOR_NO,CHWANG_NO,TOT_HOUSE_NO,BUILDING_NO,
        'PRICE,FPRICE1,FPRICE2,TARGET_CLASS,BUILDING_KIND1,BUILDING_KIND2,BUILDING_KIND3,USE_CATEGORY_CODE2,USE_CATEGORY_CODE3,SUM_AREA,
        'ORDER_NO,PUBLIC_CODE,LICENSE_USE,LICENSE_OLD,FNOW_DATE
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BASE_AREA_ARC"
        idsc.MaxLength = 30
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BASE_AREA_SHRINK"
        idsc.MaxLength = 60
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BASE_AREA_OTHER"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BASE_AREA_TOTAL"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)


        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' FLOOR_ALL holds one generated sentence that combines the floor, block, building and
        ' household counts. It is not a BMSBASE field.
        idsc.ColumnName = "FLOOR_ALL"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "PRICE"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' BUILDING_KIND1_DESC receives all three structure descriptions joined together. The KIND2
        ' and KIND3 columns repeat the second and third descriptions on their own.
        idsc.ColumnName = "BUILDING_KIND1_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILDING_KIND2_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BUILDING_KIND3_DESC"
        idsc.MaxLength = 100
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' PUBLIC_CODE receives a phrase chosen from the Y flag, not the flag itself.
        idsc.ColumnName = "PUBLIC_CODE"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "FNOW_DATE"
        idsc.MaxLength = 30
        MyTable.Columns.Add(idsc)
    End Sub
    '-----資料內容-----
    Public Sub SetJSONDataGrid_BMSBASE_I40_17(ByRef MyTable As DataTable)
        ' Adds one row per BMSBASE row. Coded fields are decoded through BLDCODE with SUB_SEQ1
        ' 'I40': KIN codes for the use categories and STU codes for the structure kinds. An empty
        ' code skips its query.
        Dim ds As New DataSet

        Dim strSQL As String = "SELECT A.*  from BMSBASE A  WHERE A.INDEX_KEY=? "
        connectionA3.Open()

        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA3)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()


        ' The date line is built once from the local clock before the loop, so every row gets the
        ' same text. The year is the Gregorian year minus 1911 and is not padded, so 2000 prints
        ' as 89. Month and day are padded to two digits, so 3 prints as 03.
        Dim dt As Date = Date.Now
        '中  華  民  國  ###  年 ##    月 ##  日
        Dim taiwanDate As String = "中  華  民  國  " _
                                  & (CInt(dt.Year.ToString) - 1911) & " 年 " _
                                  & dt.Month.ToString().PadLeft(2, "0") & " 月 " _
                                  & dt.Day.ToString().PadLeft(2, "0") & " 日"
        For Each dRow In ds.Tables(0).Rows

            Dim StruleText1 As String = "" '使用分類1  
            Dim StruleText2 As String = "" '使用分類2  
            Dim StruleText3 As String = "" '使用分類3  
            Dim StruleText4 As String = "" '建築物主要構造 
            Dim StruleText5 As String = "" '鋼筋混凝土造 
            Dim StruleText6 As String = "" '鋼骨構造 

            'BMSBASE
            If dRow("USE_CATEGORY_CODE1").ToString.Equals("") Then
                StruleText1 = ""
            Else
                StruleText1 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='KIN' AND SUB_SEQ1='I40' AND CODE_SEQ=?", dRow("USE_CATEGORY_CODE1").ToString)
            End If

            If dRow("USE_CATEGORY_CODE2").ToString.Equals("") Then
                StruleText2 = ""
            Else
                StruleText2 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='KIN' AND SUB_SEQ1='I40' AND CODE_SEQ=?", dRow("USE_CATEGORY_CODE2").ToString)
            End If

            If dRow("USE_CATEGORY_CODE3").ToString.Equals("") Then
                StruleText3 = ""
            Else
                StruleText3 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='KIN' AND SUB_SEQ1='I40' AND CODE_SEQ=?", dRow("USE_CATEGORY_CODE3").ToString)
            End If

            If dRow("BUILDING_KIND1").ToString.Equals("") Then
                StruleText4 = ""
            Else
                StruleText4 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STU' AND SUB_SEQ1='I40' AND CODE_SEQ=?", dRow("BUILDING_KIND1").ToString)
            End If

            If dRow("BUILDING_KIND2").ToString.Equals("") Then
                StruleText5 = ""
            Else
                StruleText5 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STU' AND SUB_SEQ1='I40' AND CODE_SEQ=?", dRow("BUILDING_KIND2").ToString)
            End If

            If dRow("BUILDING_KIND3").ToString.Equals("") Then
                StruleText6 = ""
            Else
                StruleText6 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STU' AND SUB_SEQ1='I40' AND CODE_SEQ=?", dRow("BUILDING_KIND3").ToString)
            End If


            'BMSBASE
            fsetBMSBASE_I40_17_Data.FINDEX_KEY = dRow("INDEX_KEY").ToString
            fsetBMSBASE_I40_17_Data.FUSE_CATEGORY_CODE1 = dRow("USE_CATEGORY_CODE1").ToString
            ' The descriptions are joined with two spaces even when some are empty. If only
            ' category 1 has a description 'D1', the text is 'D1' followed by four spaces.
            fsetBMSBASE_I40_17_Data.FUSE_CATEGORY_CODE1_DESC = StruleText1 & "  " & StruleText2 & "  " & StruleText3
            fsetBMSBASE_I40_17_Data.FBASE_AREA_ARC = dRow("BASE_AREA_ARC").ToString
            fsetBMSBASE_I40_17_Data.FBASE_AREA_SHRINK = dRow("BASE_AREA_SHRINK").ToString
            fsetBMSBASE_I40_17_Data.FBASE_AREA_OTHER = dRow("BASE_AREA_OTHER").ToString
            fsetBMSBASE_I40_17_Data.FBASE_AREA_TOTAL = dRow("BASE_AREA_TOTAL").ToString
            ' Counts are inserted as text. For example, up 5, down 1, blocks 1, buildings 2 and
            ' households 20 give '地上 5 層 地下 1 層 1 幢 2 棟 20 戶'. A DBNull count leaves a gap, as in
            ' '地下  層'.
            fsetBMSBASE_I40_17_Data.FFLOOR_ALL = "地上 " & dRow("UP_FLOOR_NO").ToString & " 層 地下 " & dRow("DN_FLOOR_NO").ToString & " 層 " & dRow("CHWANG_NO").ToString & " 幢 " & dRow("BUILDING_NO").ToString & " 棟 " & dRow("TOT_HOUSE_NO").ToString & " 戶"
            fsetBMSBASE_I40_17_Data.FPRICE = dRow("PRICE").ToString
            fsetBMSBASE_I40_17_Data.FBUILDING_KIND1_DESC = StruleText4 & "   " & StruleText5 & "   " & StruleText6
            fsetBMSBASE_I40_17_Data.FBUILDING_KIND2_DESC = StruleText5
            fsetBMSBASE_I40_17_Data.FBUILDING_KIND3_DESC = StruleText6
            ' Only an exact 'Y' counts as public use. A 'y', an empty value or DBNull all give
            ' 非供公眾使用.
            If dRow("PUBLIC_CODE").ToString.Equals("Y") Then
                fsetBMSBASE_I40_17_Data.PUBLIC_CODE = "供公眾使用"
            Else
                fsetBMSBASE_I40_17_Data.PUBLIC_CODE = "非供公眾使用"
            End If

            '-----逐一一行一行填入欄位並顯示------
            MyTable.Rows.Add(fsetBMSBASE_I40_17_Data.FINDEX_KEY _
                             , fsetBMSBASE_I40_17_Data.FUSE_CATEGORY_CODE1 _
                             , fsetBMSBASE_I40_17_Data.FUSE_CATEGORY_CODE1_DESC _
                             , fsetBMSBASE_I40_17_Data.FBASE_AREA_ARC _
                             , fsetBMSBASE_I40_17_Data.FBASE_AREA_SHRINK _
                             , fsetBMSBASE_I40_17_Data.FBASE_AREA_OTHER _
                             , fsetBMSBASE_I40_17_Data.FBASE_AREA_TOTAL _
                             , fsetBMSBASE_I40_17_Data.FFLOOR_ALL _
                             , fsetBMSBASE_I40_17_Data.FPRICE _
                             , fsetBMSBASE_I40_17_Data.FBUILDING_KIND1_DESC _
                             , fsetBMSBASE_I40_17_Data.FBUILDING_KIND2_DESC _
                             , fsetBMSBASE_I40_17_Data.FBUILDING_KIND3_DESC _
                             , fsetBMSBASE_I40_17_Data.PUBLIC_CODE _
                             , taiwanDate _
                             )


        Next
        connectionA3.Close()

    End Sub

    '主檔標題
    Public Function PrintWorkBMSSSTAIR_I40_17() As DataTable
        ' Builds BMSSSTAIR_I40_17, which Button3_Click registers under the same name. On error it
        ' returns Nothing after a message.
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSSSTAIR_I40_17(MyTable)
            Call SetJSONDataGrid_BMSSSTAIR_I40_17(MyTable)
            MyTable.TableName = "BMSSSTAIR_I40_17"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSSSTAIR_I40_17 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Column order must match the Rows.Add calls in SetJSONDataGrid_BMSSSTAIR_I40_17, including
    ''' the 總計 row, which uses the same order.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSSSTAIR_I40_17(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_CODE"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_AREA"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_HEIGHT"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)


        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_CODE_OLD"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_ARCE_OLD"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_HEIGHT_OLD"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_CODE_TEAR"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_AREA_TEAR"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BMSSTAIR_STORY_HEIGHT_TEAR"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        ' USAGE_CODE1_DESC receives up to three 'T:DESC' lines joined with CRLF, and the whole
        ' text must fit in 200 characters.
        idsc.ColumnName = "BMSSTAIR_USAGE_CODE1_DESC"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

    End Sub

    '-----資料內容-----
    Public Sub SetJSONDataGrid_BMSSSTAIR_I40_17(ByRef MyTable As DataTable)
        ' Adds one row per BMSSTAIR row in person_seq order. Each row has decoded current, old and
        ' tear floor codes, with areas and heights rounded to two decimals. When at least one row
        ' exists, a final 總計 row of column sums follows.
        Dim ds As New DataSet
        'INDEX_KEY,PERSON_SEQ,STORY_CODE,STORY_CODE_OLD,STORY_AREA_OLD,STORY_HEIGHT_OLD,STORY_AREA,STORY_HEIGHT,USE_CATEGORY_CODE1,
        'USE_CATEGORY_CODE2,USE_CATEGORY_CODE3,USAGE_CODE1_DESC1,USAGE_CODE1_DESC2,USAGE_CODE1_DESC3,USAGE_CODE1_DESC4,USAGE_CODE1_DESC5,
        'USAGE_CODE1,USAGE_CODE2,USAGE_CODE3,STORY_CODE_TEAR,STORY_AREA_TEAR,STORY_HEIGHT_TEAR,sp_zone,or_kind,OLD_CODE,ORDER_NO

        Dim strSQL As String = "SELECT A.*  from BMSSTAIR A  WHERE A.INDEX_KEY=? order by person_seq"
        connectionA4.Open()

        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA4)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()

        ' Running totals for the 總計 row. Each total adds the same rounded value shown in its row,
        ' so a total equals the sum of the printed figures. For example, areas 10.004 and 20.006
        ' print as 10 and 20.01, and the total prints as 30.01.
        Dim fBMSSTAIR_STORY_AREA As Double = 0.00
        Dim fBMSSTAIR_STORY_HEIGHT As Double = 0.00
        Dim fBMSSTAIR_STORY_AREA_OLD As Double = 0.00
        Dim fBMSSTAIR_STORY_HEIGHT_OLD As Double = 0.00
        Dim fBMSSTAIR_STORY_AREA_TEAR As Double = 0.00
        Dim fBMSSTAIR_STORY_HEIGHT_TEAR As Double = 0.00

        For Each dRow In ds.Tables(0).Rows

            Dim StruleText1 As String = "" '地上、夾層；地下、夾層
            Dim StruleText1_old As String = "" '地上、夾層；地下、夾層
            Dim StruleText11 As String = "" '使用、建築
            Dim StruleText21 As String = "" '使用、建築
            Dim StruleText31 As String = "" '使用、建築
            Dim StruleText2 As String = "" '較露路先
            If dRow("STORY_CODE").ToString.Equals("") Then
                StruleText1 = ""
            Else
                StruleText1 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STC' AND CODE_SEQ=? AND SUB_SEQ = ?", dRow("STORY_CODE").ToString.Substring(0, 1), dRow("STORY_CODE").ToString.Remove(0, 1))
            End If

            If dRow("STORY_CODE_OLD").ToString.Equals("") Then
                StruleText1_old = ""
            Else
                StruleText1_old = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STC' AND CODE_SEQ=? AND SUB_SEQ = ?", dRow("STORY_CODE_OLD").ToString.Substring(0, 1), dRow("STORY_CODE_OLD").ToString.Remove(0, 1))
            End If

            If dRow("STORY_CODE_TEAR").ToString.Equals("") Then
                StruleText2 = ""
            Else
                StruleText2 = GetBLDCODE_DESC_ARGS(" CODE_TYPE='STC' AND CODE_SEQ=? AND SUB_SEQ = ?", dRow("STORY_CODE_TEAR").ToString.Substring(0, 1), dRow("STORY_CODE_TEAR").ToString.Remove(0, 1))
            End If

            'BMSSTAIR
            fsetBMSSTAIR_I40_Data.FBMSSTAIR_INDEX_KEY = dRow("INDEX_KEY").ToString
            fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_CODE = StruleText1

            ' A DBNull area prints as '0.00' and adds nothing to the total. Otherwise Math.Round
            ' to two places rounds a midpoint to the even digit, so 0.125 becomes 0.12. Heights,
            ' old values and tear values below follow the same pattern.
            If IsDBNull(dRow("STORY_AREA")) Then
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_AREA = "0.00"
                fBMSSTAIR_STORY_AREA = fBMSSTAIR_STORY_AREA + 0.00
            Else
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_AREA = Math.Round(dRow("STORY_AREA"), 2)
                fBMSSTAIR_STORY_AREA = fBMSSTAIR_STORY_AREA + Math.Round(dRow("STORY_AREA"), 2)
            End If

            If IsDBNull(dRow("STORY_HEIGHT")) Then
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT = "0.00"
                fBMSSTAIR_STORY_HEIGHT = fBMSSTAIR_STORY_HEIGHT + 0.00
            Else
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT = Math.Round(dRow("STORY_HEIGHT"), 2)

                fBMSSTAIR_STORY_HEIGHT = fBMSSTAIR_STORY_HEIGHT + Math.Round(dRow("STORY_HEIGHT"), 2)
            End If


            ' Each non-empty USAGE_CODEn_DESC becomes 'T:DESC', with T taken from its
            ' USAGE_CODEn_T column. The three parts are always joined with CRLF, so a row with
            ' only the first set gives 'T1:D1' followed by two line breaks.
            If Not dRow("USAGE_CODE1_DESC").ToString.Equals("") Then
                StruleText11 = dRow("USAGE_CODE1_T").ToString & ":" & dRow("USAGE_CODE1_DESC").ToString
            End If
            If Not dRow("USAGE_CODE2_DESC").ToString.Equals("") Then
                StruleText21 = dRow("USAGE_CODE2_T").ToString & ":" & dRow("USAGE_CODE2_DESC").ToString
            End If
            If Not dRow("USAGE_CODE3_DESC").ToString.Equals("") Then
                StruleText31 = dRow("USAGE_CODE3_T").ToString & ":" & dRow("USAGE_CODE3_DESC").ToString
            End If

            fsetBMSSTAIR_I40_Data.FBMSSTAIR_USAGE_CODE1_DESC = StruleText11 & vbCrLf & StruleText21 & vbCrLf & StruleText31

            '
            fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_CODE_OLD = StruleText1_old
            '
            If IsDBNull(dRow("STORY_AREA_OLD")) Then
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_ARCE_OLD = "0.00"
                fBMSSTAIR_STORY_AREA_OLD = fBMSSTAIR_STORY_AREA_OLD + 0.00
            Else
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_ARCE_OLD = Math.Round(dRow("STORY_AREA_OLD"), 2)

                fBMSSTAIR_STORY_AREA_OLD = fBMSSTAIR_STORY_AREA_OLD + Math.Round(dRow("STORY_AREA_OLD"), 2)
            End If
            '
            If IsDBNull(dRow("STORY_HEIGHT_OLD")) Then
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT_OLD = "0.00"
                fBMSSTAIR_STORY_HEIGHT_OLD = fBMSSTAIR_STORY_HEIGHT_OLD + 0.00
            Else
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT_OLD = Math.Round(dRow("STORY_HEIGHT_OLD"), 2)

                fBMSSTAIR_STORY_HEIGHT_OLD = fBMSSTAIR_STORY_HEIGHT_OLD + Math.Round(dRow("STORY_HEIGHT_OLD"), 2)
            End If

            fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_CODE_TEAR = StruleText2

            If IsDBNull(dRow("STORY_AREA_TEAR")) Then
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_AREA_TEAR = "0.00"
                fBMSSTAIR_STORY_AREA_TEAR = fBMSSTAIR_STORY_AREA_TEAR + 0.00
            Else
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_AREA_TEAR = Math.Round(dRow("STORY_AREA_TEAR"), 2)

                fBMSSTAIR_STORY_AREA_TEAR = fBMSSTAIR_STORY_AREA_TEAR + Math.Round(dRow("STORY_AREA_TEAR"), 2)
            End If

            If IsDBNull(dRow("STORY_HEIGHT_TEAR")) Then
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT_TEAR = "0.00"
                fBMSSTAIR_STORY_HEIGHT_TEAR = fBMSSTAIR_STORY_HEIGHT_TEAR + 0.00
            Else
                fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT_TEAR = Math.Round(dRow("STORY_HEIGHT_TEAR"), 2)

                fBMSSTAIR_STORY_HEIGHT_TEAR = fBMSSTAIR_STORY_HEIGHT_TEAR + Math.Round(dRow("STORY_HEIGHT_TEAR"), 2)
            End If

            '-----逐一一行一行填入欄位並顯示------
            MyTable.Rows.Add(fsetBMSSTAIR_I40_Data.FBMSSTAIR_INDEX_KEY _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_CODE _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_AREA _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_CODE_OLD _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_ARCE_OLD _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT_OLD _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_CODE_TEAR _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_AREA_TEAR _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_STORY_HEIGHT_TEAR _
                             , fsetBMSSTAIR_I40_Data.FBMSSTAIR_USAGE_CODE1_DESC _
                             )
        Next
        ' The total row reuses the last data row's INDEX_KEY, puts 總計 in the code column, and
        ' leaves the old-code, tear-code and usage columns empty. InvariantCulture keeps '.' as
        ' the decimal mark. With no BMSSTAIR rows the table stays empty.
        If ds.Tables(0).Rows.Count >= 1 Then
            MyTable.Rows.Add(fsetBMSSTAIR_I40_Data.FBMSSTAIR_INDEX_KEY _
                      , "總計" _
                     , String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.00}", fBMSSTAIR_STORY_AREA) _
                     , String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.00}", fBMSSTAIR_STORY_HEIGHT) _
                     , "" _
                     , String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.00}", fBMSSTAIR_STORY_AREA_OLD) _
                     , String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.00}", fBMSSTAIR_STORY_HEIGHT_OLD) _
                     , "" _
                     , String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.00}", fBMSSTAIR_STORY_AREA_TEAR) _
                     , String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.00}", fBMSSTAIR_STORY_HEIGHT_TEAR) _
                      , "" _
                      )
        End If
        ' connectionA4 is used in turn by this method, SetJSONDataGrid_BMSP03_I40_18 and
        ' SetJSONDataGrid_BMSP04_I40_18. Each of them must close it before the next one opens it.
        connectionA4.Close()

    End Sub

    ''' <summary>
    ''' Builds BMSP03_I40_18 with one row per BMSP03 person. Like the other I40 tables, it is built
    ''' for I40_17 as well.
    ''' </summary>
    Public Function PrintWorkBMSP03_I40_18() As DataTable
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSP03_I40_18(MyTable)
            Call SetJSONDataGrid_BMSP03_I40_18(MyTable)
            MyTable.TableName = "BMSP03_I40_18"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSP03_I40_18 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Three text columns in the order Rows.Add passes INDEX_KEY, CNAME and OFFICE_NAME. A name
    ''' longer than 40 characters makes Rows.Add throw.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSP03_I40_18(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)

        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "CNAME"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "OFFICE_NAME"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

    End Sub
    '-----資料內容-----
    Public Sub SetJSONDataGrid_BMSP03_I40_18(ByRef MyTable As DataTable)
        ' Reads BMSP03 rows in person_seq order on connectionA4 and adds one row each. Zero
        ' records give an empty table, with no placeholder row.
        Dim ds As New DataSet
        Dim strSQL As String = "SELECT A.*  from BMSP03 A  WHERE A.INDEX_KEY=? order by person_seq"

        connectionA4.Open()

        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA4)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()
        For Each dRow In ds.Tables(0).Rows
            'BMSP03_I40_18
            fsetBMSP03_I40_18_Data.FINDEX_KEY = dRow("INDEX_KEY").ToString
            fsetBMSP03_I40_18_Data.FCNAME = dRow("CNAME").ToString
            fsetBMSP03_I40_18_Data.FOFFICE_NAME = dRow("OFFICE_NAME").ToString

            '-----逐一一行一行填入欄位並顯示------
            MyTable.Rows.Add(fsetBMSP03_I40_18_Data.FINDEX_KEY _
                             , fsetBMSP03_I40_18_Data.FCNAME _
                             , fsetBMSP03_I40_18_Data.FOFFICE_NAME _
                             )
        Next
        connectionA4.Close()
    End Sub
    ''' <summary>
    ''' Builds BMSP04_I40_18 in the same way as the BMSP03 table, with one row per BMSP04 record.
    ''' </summary>
    Public Function PrintWorkBMSP04_I40_18() As DataTable
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate_BMSP04_I40_18(MyTable)
            Call SetJSONDataGrid_BMSP04_I40_18(MyTable)
            MyTable.TableName = "BMSP04_I40_18"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show("發生 BMSP04_I40_18 錯誤訊息 : " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' The column order INDEX_KEY, BOSS, COMPANY_NAME must match the Rows.Add list in
    ''' SetJSONDataGrid_BMSP04_I40_18. Values longer than 40 characters make Rows.Add throw.
    ''' </summary>
    Public Sub SetDataGridPrivate_BMSP04_I40_18(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "INDEX_KEY"
        idsc.MaxLength = 20
        MyTable.Columns.Add(idsc)
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "BOSS"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)
        '
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "COMPANY_NAME"
        idsc.MaxLength = 40
        MyTable.Columns.Add(idsc)

    End Sub
    '-----資料內容-----
    Public Sub SetJSONDataGrid_BMSP04_I40_18(ByRef MyTable As DataTable)
        ' Reads BMSP04 rows in person_seq order on connectionA4, after the BMSP03 reader has
        ' closed it, and adds one row each.
        Dim ds As New DataSet
        Dim strSQL As String = "SELECT A.*  from BMSP04 A  WHERE A.INDEX_KEY=? order by person_seq"

        connectionA4.Open()

        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter(strSQL, connectionA4)
        dataAdapter.SelectCommand.Parameters.AddWithValue("INDEX_KEY", strIndex_key.Trim)
        dataAdapter.Fill(ds)
        dataAdapter.Dispose()
        For Each dRow In ds.Tables(0).Rows
            'BMSP04_I40_18
            fsetBMSP04_I40_18_Data.FINDEX_KEY = dRow("INDEX_KEY").ToString
            fsetBMSP04_I40_18_Data.FBOSS = dRow("BOSS").ToString
            fsetBMSP04_I40_18_Data.FCOMPANY_NAME = dRow("COMPANY_NAME").ToString

            '-----逐一一行一行填入欄位並顯示------
            MyTable.Rows.Add(fsetBMSP04_I40_18_Data.FINDEX_KEY _
                             , fsetBMSP04_I40_18_Data.FBOSS _
                             , fsetBMSP04_I40_18_Data.FCOMPANY_NAME _
                             )
        Next
        connectionA4.Close()
    End Sub

    ''' <summary>
    ''' Fills an Excel template instead of a FastReport. It reads the .xls under FSRP and replaces
    ''' #FLD_column# placeholders on every sheet with values from the one-row table of PrintWork(1).
    ''' The result goes to i80pdf\NewExcel_i80.xls. If the template file is missing, nothing happens
    ''' and the form stays open without a message.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Try
            '來源Excel檔案
            If System.IO.File.Exists(SystemPath & "\FSRP\臺中市開放空間預審自主查核表.xls") Then
                '建立出來給印的檔案
                Dim fx As New System.IO.FileStream(SystemPath & "\FSRP\臺中市開放空間預審自主查核表.xls", System.IO.FileMode.Open, System.IO.FileAccess.Read)

                ' HSSFWorkbook reads the whole .xls into memory, so the stream can be closed
                ' before the sheets are edited, and the template file itself is not changed.
                Dim ExcelWorkBook As New NPOI.HSSF.UserModel.HSSFWorkbook(fx) '新版本使用方式 
                fx.Close()

                '取PrintTableWork
                PrintTableWork = PrintWork(1)
                '-------欄位--只有一筆

                Dim drData As DataRow = PrintTableWork.Rows(0)

                ' Every sheet is merged with the same row, so a placeholder is replaced on
                ' whichever sheet it appears.
                For iSheet As Integer = 0 To ExcelWorkBook.NumberOfSheets - 1

                    Dim ssheet As NPOI.HSSF.UserModel.HSSFSheet = ExcelWorkBook.GetSheetAt(iSheet)

                    'Process Definition and Contract Excel Report的資料
                    Call MergeSheetData(ssheet, drData)

                Next

                ' FileMode.Create replaces any earlier NewExcel_i80.xls. Using closes the file
                ' even if Write throws.
                Using fx1 As New System.IO.FileStream(SystemPath & "\i80pdf\NewExcel_i80.xls", System.IO.FileMode.Create)
                    ExcelWorkBook.Write(fx1)
                End Using
                ExcelWorkBook = Nothing
                ' MsgBox waits until the user confirms, and only then does the form close.
                MsgBox("執行完成!")
                Me.Close()
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try
    End Sub

    '用DrData 來取代 #FLD_COMIDWORD# 開頭的字串
    Private Sub MergeSheetData(ByRef sheet As NPOI.HSSF.UserModel.HSSFSheet, ByVal drData As DataRow)

        ' Scans every cell of the sheet. For each column of drData's table, it replaces the first
        ' matching '#FLD_<column name>#' in a cell with that column's value. With the PrintWork(1)
        ' row, a cell '#FLD_g#' becomes 'V' and '#FLD_index_key#' becomes the INDEX_KEY argument.
        ' iChgCount only counts replacements and is not returned.
        Dim iChgCount As Integer = 0

        ' FirstRowNum to LastRowNum covers every defined row. GetRow returns Nothing for rows
        ' never created in the file, and those are skipped.
        Dim first = sheet.FirstRowNum
        Dim last = sheet.LastRowNum
        For iRow As Integer = first To last Step 1
            Dim row As NPOI.HSSF.UserModel.HSSFRow = sheet.GetRow(iRow)
            If Not IsNothing(row) Then
                '取該行第一格為左邊欄位值
                Dim firstCell = row.FirstCellNum
                Dim lastCell = row.LastCellNum

                ' In NPOI, LastCellNum is one past the last cell index, so the last pass finds no
                ' cell. GetCell returns Nothing for absent cells, and the IsNothing check skips
                ' them.
                For iCol As Integer = firstCell To lastCell

                    For Each dtcolumn As DataColumn In drData.Table.Columns
                        ' StringCellValue throws for a numeric cell. The Catch turns that into a
                        ' skip for that column, so only text cells are changed.
                        Try

                            Dim FldName As String = String.Format("#FLD_{0}#", dtcolumn.ColumnName)

                            If Not IsNothing(row.GetCell(iCol)) Then
                                Dim strText As String = (row.GetCell(iCol).StringCellValue)

                                ' Matching is case-sensitive on the exact #FLD_name# text. After
                                ' one replacement, Exit For leaves the column loop, so a cell with
                                ' two different placeholders gets only the first matching column.
                                ' A placeholder repeated within one cell is replaced at every
                                ' occurrence.
                                If strText.Contains(FldName) Then
                                    iChgCount += 1 '單純計算置換次數
                                    Dim oldStr As String = row.GetCell(iCol).StringCellValue
                                    row.GetCell(iCol).SetCellValue(oldStr.Replace(FldName, drData(dtcolumn.ColumnName)))

                                    Exit For '直接離開 只算一次
                                End If
                            End If

                        Catch ex As Exception

                        End Try
                    Next

                Next '針對第一行取備查 end 

            End If
        Next

    End Sub

    ''' <summary>
    ''' Overload used by Button4_Click. It builds CLSWORK_T from the command-line key and fixed
    ''' values only, with no database access. On error it shows the message and returns Nothing.
    ''' </summary>
    Public Function PrintWork(ByRef sPageNo As Integer) As DataTable
        Try
            Dim MyTable As New DataTable
            Call SetDataGridPrivate(MyTable)
            Call SetJSONDataGrid(MyTable, sPageNo)
            MyTable.TableName = "CLSWORK_T"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Column names here become the placeholders MergeSheetData looks for: #FLD_index_key#,
    ''' #FLD_申請基地# and #FLD_g#. Renaming a column means renaming its placeholder in the Excel
    ''' template.
    ''' </summary>
    Public Sub SetDataGridPrivate(ByRef MyTable As DataTable)
        Dim idsc As DataColumn
        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "index_key"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "申請基地"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

        idsc = New DataColumn()
        idsc.DataType = System.Type.GetType("System.String")
        idsc.ColumnName = "g"
        idsc.MaxLength = 200
        MyTable.Columns.Add(idsc)

    End Sub
    '-----資料內容-----
    Public Sub SetJSONDataGrid(ByRef MyTable As DataTable, ByRef sPageNo As Integer)

        '-----逐一一行一行填入欄位並顯示------
        MyTable.Rows.Add(strIndex_key _
                         , "" _
                         , "V" _
                         )
    End Sub

    '附件五：開放空間預審自行檢查申請表(A4)
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        ' Renders sampleSelfTest_I802.frx without registering any data, so the PNG shows only what
        ' the template itself contains. It then renames the file to sampleSelfTest_I802.0.png and
        ' closes the form. A failed rename goes to the Catch and keeps the form open.
        Call SetDBconnection()
        Try
            Dim sPath As String = SystemPath & "\i80print"
            If Not System.IO.Directory.Exists(sPath) Then
                My.Computer.FileSystem.CreateDirectory(sPath) '建立資料
            End If
            Dim sePath As String = SystemPath & "\i80pdf"
            If Not System.IO.Directory.Exists(sePath) Then
                My.Computer.FileSystem.CreateDirectory(sePath) '建立資料
            End If
            connectionA0.Close()

            Dim report1 As New FastReport.Report()
            report1.Load(SystemPath & "\fsrp\sampleSelfTest_I802.frx")
            report1.Prepare()
            Dim export = New FastReport.Export.Image.ImageExport()
            export.Resolution = 250
            report1.Export(export, SystemPath & "\i80print\sampleSelfTest_I802.png")

            '更名
            Rename(SystemPath & "\i80print\sampleSelfTest_I802.png", SystemPath & "\i80print\sampleSelfTest_I802.0.png")
            report1.Dispose()
            Me.Close()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End Try


    End Sub

End Class
