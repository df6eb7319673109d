' Reads one record stored as JSON in sampleSelfTest.txt in the application folder, turns it into a
' one-row DataTable, and renders that table through a FastReport template to an image file. When
' the form is shown it runs Button4_Click, which calls PrintWork. PrintWork first builds the
' column layout with SetDataGridPrivate_CLSWork_T and then fills the single row with
' SetJSONDataGrid_CLSWork_T. The fill step copies JSON values into the shared fsetSclData object,
' expands Y/N codes into marks through Get_A011 and Get_A012_NAME, decodes Base64 text through
' GetBase64, and adds the values by position. Button4_Click then loads fsrp\sampleSelfTest.frx,
' binds the table by name, exports the image at 250 dpi and closes the form, or shows a message
' box if a step throws.
Imports System.IO
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports FastReport
Imports FastReport.Export.Image

Public Class frmPccI80_2

    ''' <summary>
    ''' Form-level holder for one record's values, written by SetJSONDataGrid_CLSWork_T and then
    ''' read back field by field into Rows.Add. A field keeps its earlier value only where a step
    ''' skips assigning it, such as FCODE39_1 when the dash split throws.
    ''' </summary>
    Private fsetSclData As setSclData = New setSclData()
    ''' <summary>
    ''' Folder of the running executable. The input text, the report template under fsrp and the
    ''' output image are all resolved against it, so the process's working directory has no effect
    ''' on which files are used.
    ''' </summary>
    Dim SystemPath As String = Application.StartupPath
    ''' <summary>
    ''' Table most recently built by PrintWork. Button4_Click adds it to a new DataSet. A DataTable
    ''' can belong to only one DataSet at a time, and this works because PrintWork returns a freshly
    ''' created table on every call.
    ''' </summary>
    Dim PrintTableWork As DataTable

    ''' <summary>
    ''' 'DataGridView元件
    ''' </summary>
    ''' <remarks></remarks>
    Public sPrintDataGridView As DataGridView
    'DataGridView元件
    Public ReadOnly Property PrintDataGridView As DataGridView
        Get
            Return sPrintDataGridView
        End Get
    End Property

    ''' <summary>
    ''' Turns a Base64 field into text by decoding its bytes as UTF-8. The exact input A=== returns
    ''' an empty string without any decoding. Any other input must be valid Base64, or the
    ''' FormatException from Convert.FromBase64String escapes to the caller and, on this form's
    ''' path, ends in PrintWork's handler.
    ''' </summary>
    Private Function GetBase64(ByVal sText As String) As String
        If sText = "A===" Then
            GetBase64 = ""
            Exit Function
        End If
        ' Every 4 Base64 characters carry 3 bytes, so an 8-character value with no padding yields
        ' 6 bytes. As UTF-8, that is 6 ASCII characters or 2 characters of 3 bytes each. It is
        ' this decoded length that counts against the column's MaxLength.
        Dim b As Byte() = Convert.FromBase64String(sText)
        GetBase64 = System.Text.Encoding.UTF8.GetString(b)
    End Function

    ''' <summary>
    ''' A011對應是
    ''' </summary>
    ''' <param name="sMO"></param>
    ''' <param name="sMO1"></param>
    ''' <param name="sMO2"></param>
    ''' <param name="sMO3"></param>
    ''' <remarks></remarks>
    Private Sub Get_A011(ByVal sMO As String, ByRef sMO1 As String, ByRef sMO2 As String, ByRef sMO3 As String)
        ' Spreads one tri-state code over three mark slots so the report shows a V in exactly one
        ' of three boxes. Y fills the first slot, N the second, and every other value, empty or
        ' unknown, the third. All three outputs are assigned on each call, so the caller can reuse
        ' the same three variables for every code without leftovers.
        If sMO = "Y" Then
            sMO1 = "V"
            sMO2 = ""
            sMO3 = ""
        ElseIf sMO = "N" Then
            sMO1 = ""
            sMO2 = "V"
            sMO3 = ""
        Else
            sMO1 = ""
            sMO2 = ""
            sMO3 = "V"
        End If
    End Sub

    ''' <summary>
    ''' A012對應是
    ''' </summary>
    ''' <param name="sMO"></param>
    ''' <param name="sMO1"></param>
    ''' <param name="sMO2"></param>
    ''' <remarks></remarks>
    Private Sub Get_A012(ByVal sMO As String, ByRef sMO1 As String, ByRef sMO2 As String)
        ' Y and N place a filled and an empty square in opposite order. For any other value
        ' neither output is assigned, so the caller's variables keep what they held before.
        ' Get_A012_NAME instead clears its output in that case.
        If sMO = "Y" Then
            sMO1 = "■"
            sMO2 = "□"
        ElseIf sMO = "N" Then
            sMO1 = "□"
            sMO2 = "■"
        End If
    End Sub
    ''' <summary>
    ''' A012對應是
    ''' </summary>
    ''' <param name="sMO"></param>
    ''' <param name="sMO1"></param>
    ''' <remarks></remarks>
    Private Sub Get_A012_NAME(ByVal sMO As String, ByRef sMO1 As String)
        ' Only "Y" and "N" mark a box. Any other value, including Nothing, clears sMO1.
        If sMO = "Y" Then
            ' The result is 7 characters: two boxes, two labels and three spaces. That fits the
            ' MaxLength of 10 set for the R and C columns.
            sMO1 = "■是   □否"
        ElseIf sMO = "N" Then
            sMO1 = "□是   ■否"
        Else
            sMO1 = ""
        End If
    End Sub

    Private Sub frmPccI80_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Starts the whole print run as soon as the form first appears. Calling the handler directly
    ''' with Nothing arguments works because Button4_Click reads neither sender nor e.
    ''' </summary>
    Private Sub frmPccI80_2_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Button4_Click(Nothing, Nothing)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub

    ''' <summary>
    ''' Runs the print: builds the data table, renders it through the FastReport template, writes
    ''' the image, then closes the form. The close is reached only after a successful export. An
    ''' exception from the report steps is shown instead, and the form remains on screen.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Try
            ' PrintWork does not read its argument. If PrintWork fails, it shows its own message
            ' and returns Nothing, and the form stays open.
            PrintTableWork = PrintWork(PrintDataGridView)
            If PrintTableWork Is Nothing Then Exit Sub
            ' A new DataSet on each run holds just this one table, because RegisterData takes a
            ' whole DataSet rather than a single table.
            Dim PrintDs As DataSet = New DataSet
            PrintDs.Tables.Add(PrintTableWork)

            Dim report1 As Report = New Report()
            ' The template path is fixed relative to the executable folder. A load failure lands
            ' in the Catch below, before any image is written.
            report1.Load(SystemPath + "\fsrp\sampleSelfTest.frx")
            ' RegisterData publishes each table of the DataSet under its TableName. For that
            ' reason PrintWork names the table sampleSelfTest, and the template and the next line
            ' must refer to the same name.
            report1.RegisterData(PrintDs)
            ' Enabling the data source makes the report pull rows from it during Prepare. The
            ' lookup uses the same sampleSelfTest name given to the table.
            report1.GetDataSource("sampleSelfTest").Enabled = True
            ' Builds the report pages from the bound one-row table. The export below needs the
            ' prepared pages, so it must come after this call.
            report1.Prepare()

            Dim png As ImageExport = New ImageExport()
            ' Resolution is in dots per inch, so raising it enlarges the image in pixels. For
            ' example, a page 8 inches wide becomes 2000 pixels across at 250.
            png.Resolution = 250
            ' The output file sits next to the executable and carries the same name on every run.
            report1.Export(png, SystemPath + "\sampleSelfTest.png")
            ' The report object is released before the form closes. Setting PrintDs to Nothing
            ' only drops the local reference.
            report1.Dispose()
            PrintDs = Nothing

            ' Closing here makes the form a one-shot worker: it appears, renders, writes the image
            ' and goes away.
            Me.Close()

        Catch ex As Exception
            ' Errors from loading, preparing or exporting the report surface here with the full
            ' exception text, stack trace included, and the form is left open.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' 產生明細資料(設勞工作審查名冊)
    ''' </summary>
    Public Function PrintWork(ByRef DataGrid As DataGridView) As DataTable
        ' Creates an empty table, gives it its columns, then fills its single row from the JSON
        ' file. Any exception from either step ends up in the Catch below before PrintWork is ever
        ' assigned: a missing file, bad JSON, bad Base64 or a value longer than its column.
        Dim myTable As New DataTable
        Try
            ' 建立明細資料
            SetDataGridPrivate_CLSWork_T(myTable)
            ' Must follow the column setup. Rows.Add maps its 80 values onto the columns by index,
            ' and a value array longer than the column list makes Rows.Add throw.
            SetJSONDataGrid_CLSWork_T(myTable)
            '-------------------------------------------------------------------
            myTable.TableName = "sampleSelfTest"
            ' Only the name the table carries when Button4_Click calls RegisterData matters, so
            ' setting it after the fill is enough.
            PrintWork = myTable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 建立DataGridView明細資料(設勞兩張清單)
    ''' </summary>
    ''' <param name="MyTable"></param>
    ''' <remarks></remarks>
    ''' 
    Public Sub SetDataGridPrivate_CLSWork_T(ByRef MyTable As DataTable)
        '-----------------設定欄位名稱與型態等-------------------------
        Dim MyColumn As New DataColumn


        '***********************pdf*********************************************************
        ' 案件編號
        MyColumn.DataType = System.Type.GetType("System.String")
        ' Columns are added in the order Rows.Add fills them. Inserting, removing or moving one
        ' here needs the same change in the value list of SetJSONDataGrid_CLSWork_T. MaxLength on
        ' each string column is checked when the row is added, not when the report renders.
        MyColumn.ColumnName = "SCD_NO"
        '欄位名稱 
        MyColumn.MaxLength = 20
        '欄位大小
        MyTable.Columns.Add(MyColumn)
        ' 收件日期
        MyColumn = New DataColumn
        ' The table ends up with 80 string columns. In order, they are 7 case fields, 48 mark
        ' columns for 16 codes, R1 to R11, two barcode columns, four contact columns, R12 to R14,
        ' and C1 to C5.
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "SCD_SEQ"
        '欄位名稱 
        MyColumn.MaxLength = 20
        '欄位大小
        MyTable.Columns.Add(MyColumn)
        ' 掛號類別
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' REG_KIND is copied from the JSON as read, so its text must stay within 30 characters.
        MyColumn.ColumnName = "REG_KIND"
        '欄位名稱 
        MyColumn.MaxLength = 30
        '欄位大小
        MyTable.Columns.Add(MyColumn)

        '立案申請人
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' P01_NAME, CTC_NUM, ADDR_DES and LAND_DES receive text decoded by GetBase64, so their
        ' MaxLength counts decoded characters. For 250 characters of pure ASCII, that allows up to
        ' 336 Base64 characters, because 250 bytes round up to 84 groups of 4.
        MyColumn.ColumnName = "P01_NAME"
        MyColumn.MaxLength = 250
        MyTable.Columns.Add(MyColumn)
        '立案申請人電話
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CTC_NUM"
        ' CTC_NUM allows 20 decoded characters. A 21-character number makes Rows.Add throw, and
        ' the whole run stops in PrintWork.
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        '案件地址
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "ADDR_DES"
        MyColumn.MaxLength = 250
        MyTable.Columns.Add(MyColumn)

        '工程招牌
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "LAND_DES"
        MyColumn.MaxLength = 200
        MyTable.Columns.Add(MyColumn)
        '------------A0111-----------------
        ' CODE_A01101_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' Each code gets three columns named _Y, _N and _NN, holding Get_A011's three outputs in
        ' that order. A mark is the single character V, well under the limit of 5.
        MyColumn.ColumnName = "CODE_A01101_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01101_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01101_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01101_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01101_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01102_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01102_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01102_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01102_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01102_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01102_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01103_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01103_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01103_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01103_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01103_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01103_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01104_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01104_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01104_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01104_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01104_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01104_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01105_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01105_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01105_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01105_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01105_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01105_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01106_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01106_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01106_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01106_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01106_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01106_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01107_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01107_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01107_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01107_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01107_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01107_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01108_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01108_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01108_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01108_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01108_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01108_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01109_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01109_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01109_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01109_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01109_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01109_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01110_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01110_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01110_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01110_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01110_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01110_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01111_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01111_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01111_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01111_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01111_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01111_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01112_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01112_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01112_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01112_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01112_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01112_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01113_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01113_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01113_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01113_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01113_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01113_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01114_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01114_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01114_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01114_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01114_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01114_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01115_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01115_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01115_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01115_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01115_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01115_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01116_Y
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01116_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01116_N
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01116_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        ' CODE_A01116_NN
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_A01116_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        '-------------------------------------------------------------
        'R1
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' Each R column holds either the 7-character box text from Get_A012_NAME or an empty
        ' string.
        MyColumn.ColumnName = "R1"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R2
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R2"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R3
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R3"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R4
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R4"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R5
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R5"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R6
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R6"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R7
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R7"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R8
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R8"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R9
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R9"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R10
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R10"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'R11
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R11"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        'CODE39
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' CODE39 receives the full barcode value as read from the JSON, and the 20-character limit
        ' applies to that raw text.
        MyColumn.ColumnName = "CODE39"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        'CODE392
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' CODE392 is filled with FCODE39_1, the part of CODE39 before the first dash, because that
        ' value sits in the matching position of the row.
        MyColumn.ColumnName = "CODE392"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        '操作者姓名
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' P02_NAME, P02_TEL and CONT_NAME are also decoded by GetBase64 before their 20-character
        ' limit is checked.
        MyColumn.ColumnName = "P02_NAME"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        '操作者電話
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "P02_TEL"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        '解說人
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CONT_NAME"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        '來照
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' BMSBASE_LICLINK_1 is copied from the JSON as read, without decoding.
        MyColumn.ColumnName = "BMSBASE_LICLINK_1"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        ' R12
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' R12 to R14 come after the contact columns rather than after R11, so the row values must
        ' list them after BMSBASE_LICLINK_1 as well.
        MyColumn.ColumnName = "R12"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        ' R13
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R13"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        ' R14
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "R14"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        ' C1
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        ' C1 to C5 close the layout and take the same box text as the R columns.
        MyColumn.ColumnName = "C1"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        ' C2
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "C2"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        ' C3
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "C3"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        ' C4
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "C4"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)
        ' C5
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "C5"
        MyColumn.MaxLength = 10
        MyTable.Columns.Add(MyColumn)

    End Sub


    ''' <summary>
    ''' Reads the whole JSON file, copies its fields into fsetSclData, converts codes to marks,
    ''' decodes the Base64 fields and appends one row to MyTable. Apart from the CODE39 split, it
    ''' has no handler of its own, so a missing file, malformed JSON, bad Base64 or an overlong
    ''' value propagates to PrintWork. A second call on the same table would add a second row.
    ''' </summary>
    Public Sub SetJSONDataGrid_CLSWork_T(ByRef MyTable As DataTable)

        '變數
        Dim jsonText As String = ""
        Dim RowValue As String = "" '讀檔一行的值
        ' The input file name is fixed, and the file must sit in the executable folder.
        ' Constructing the StreamReader throws if the file does not exist.
        Dim FilePath As String = SystemPath + "\sampleSelfTest.txt"
        ' Encoding.Default is the platform's default encoding, not necessarily UTF-8. Any
        ' non-ASCII text outside the Base64 fields must be saved in that encoding to be read back
        ' correctly.
        Dim srReader As StreamReader = New StreamReader(FilePath, Encoding.Default)

        ' 依序讀取文字檔
        While srReader.EndOfStream = False
            RowValue = srReader.ReadLine() '讀檔一行的值
            ' Lines are joined with no separator. Valid JSON stays valid because line breaks only
            ' serve as whitespace between tokens, so a file with one field per line parses the
            ' same as a single long line.
            jsonText = jsonText + RowValue '累加
        End While
        ' The file is closed before parsing starts, so it is released even when the JSON turns out
        ' to be malformed.
        srReader.Close()

        '反序例化
        Dim sA011 As String = ""
        Dim sA012 As String = ""
        Dim sA013 As String = ""
        ' Without a target type, DeserializeObject returns a JToken. A top-level JSON object comes
        ' back as a JObject, while an array fails this assignment with an invalid cast. Indexing
        ' the JObject by a key it lacks returns Nothing.
        Dim tSCL As JObject = JsonConvert.DeserializeObject(jsonText)


        ' Plain fields are copied from the JSON unchanged here. The Base64 ones stay encoded in
        ' fsetSclData and are decoded only when the row is added.
        fsetSclData.FSCD_NO = tSCL("SCD_NO")
        fsetSclData.FSCD_SEQ = tSCL("SCD_SEQ")
        fsetSclData.FREG_KIND = tSCL("REG_KIND")
        fsetSclData.FP01_NAME = tSCL("P01_NAME")     '立案申請人
        fsetSclData.FCTC_NUM = tSCL("CTC_NUM")     '立案申請人電話
        fsetSclData.FADDR_DES = tSCL("ADDR_DES")     '案件地址
        fsetSclData.FLAND_DES = tSCL("LAND_DES")  '工程招牌
        '------------A0111-----------------
        Get_A011(tSCL("CODE_A01101"), sA011, sA012, sA013)               '依資料處理
        ' sA011, sA012 and sA013 are shared by all 16 codes, so each group must copy them out
        ' before the next Get_A011 call overwrites them. For example, a code of N yields empty, V,
        ' empty, so only the _N column for that code is marked.
        fsetSclData.FCODE_A01101_Y = sA011                               'YY
        fsetSclData.FCODE_A01101_N = sA012
        fsetSclData.FCODE_A01101_NN = sA013

        ' Codes 02 through 16 follow the same pattern: JSON key CODE_A011nn feeds the three
        ' columns with the same number.
        Get_A011(tSCL("CODE_A01102"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01102_Y = sA011                               'YY
        fsetSclData.FCODE_A01102_N = sA012
        fsetSclData.FCODE_A01102_NN = sA013

        Get_A011(tSCL("CODE_A01103"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01103_Y = sA011                               'YY
        fsetSclData.FCODE_A01103_N = sA012
        fsetSclData.FCODE_A01103_NN = sA013

        Get_A011(tSCL("CODE_A01104"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01104_Y = sA011                               'YY
        fsetSclData.FCODE_A01104_N = sA012
        fsetSclData.FCODE_A01104_NN = sA013

        Get_A011(tSCL("CODE_A01105"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01105_Y = sA011                               'YY
        fsetSclData.FCODE_A01105_N = sA012
        fsetSclData.FCODE_A01105_NN = sA013

        Get_A011(tSCL("CODE_A01106"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01106_Y = sA011                               'YY
        fsetSclData.FCODE_A01106_N = sA012
        fsetSclData.FCODE_A01106_NN = sA013

        Get_A011(tSCL("CODE_A01107"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01107_Y = sA011                               'YY
        fsetSclData.FCODE_A01107_N = sA012
        fsetSclData.FCODE_A01107_NN = sA013


        Get_A011(tSCL("CODE_A01108"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01108_Y = sA011                               'YY
        fsetSclData.FCODE_A01108_N = sA012
        fsetSclData.FCODE_A01108_NN = sA013

        Get_A011(tSCL("CODE_A01109"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01109_Y = sA011                               'YY
        fsetSclData.FCODE_A01109_N = sA012
        fsetSclData.FCODE_A01109_NN = sA013

        Get_A011(tSCL("CODE_A01110"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01110_Y = sA011                               'YY
        fsetSclData.FCODE_A01110_N = sA012
        fsetSclData.FCODE_A01110_NN = sA013

        Get_A011(tSCL("CODE_A01111"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01111_Y = sA011                               'YY
        fsetSclData.FCODE_A01111_N = sA012
        fsetSclData.FCODE_A01111_NN = sA013

        Get_A011(tSCL("CODE_A01112"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01112_Y = sA011                               'YY
        fsetSclData.FCODE_A01112_N = sA012
        fsetSclData.FCODE_A01112_NN = sA013


        Get_A011(tSCL("CODE_A01113"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01113_Y = sA011                               'YY
        fsetSclData.FCODE_A01113_N = sA012
        fsetSclData.FCODE_A01113_NN = sA013

        Get_A011(tSCL("CODE_A01114"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01114_Y = sA011                               'YY
        fsetSclData.FCODE_A01114_N = sA012
        fsetSclData.FCODE_A01114_NN = sA013

        Get_A011(tSCL("CODE_A01115"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01115_Y = sA011                               'YY
        fsetSclData.FCODE_A01115_N = sA012
        fsetSclData.FCODE_A01115_NN = sA013

        Get_A011(tSCL("CODE_A01116"), sA011, sA012, sA013)               '依資料處理
        fsetSclData.FCODE_A01116_Y = sA011                               'YY
        fsetSclData.FCODE_A01116_N = sA012
        fsetSclData.FCODE_A01116_NN = sA013

        '-------------------------------------------------------------
        Get_A012_NAME(tSCL("R1"), sA011)
        ' R1 to R14 and C1 to C5 reuse sA011 as their single output, even though it last held a
        ' Get_A011 mark. Nothing carries over, because every Get_A012_NAME call writes it. A JSON
        ' value of Y gives the text with the first box filled.
        fsetSclData.R1 = sA011
        Get_A012_NAME(tSCL("R2"), sA011)
        fsetSclData.R2 = sA011
        Get_A012_NAME(tSCL("R3"), sA011)
        fsetSclData.R3 = sA011
        Get_A012_NAME(tSCL("R4"), sA011)
        fsetSclData.R4 = sA011
        Get_A012_NAME(tSCL("R5"), sA011)
        fsetSclData.R5 = sA011
        Get_A012_NAME(tSCL("R6"), sA011)
        fsetSclData.R6 = sA011
        Get_A012_NAME(tSCL("R7"), sA011)
        fsetSclData.R7 = sA011
        Get_A012_NAME(tSCL("R8"), sA011)
        fsetSclData.R8 = sA011
        Get_A012_NAME(tSCL("R9"), sA011)
        fsetSclData.R9 = sA011
        Get_A012_NAME(tSCL("R10"), sA011)
        fsetSclData.R10 = sA011
        Get_A012_NAME(tSCL("R11"), sA011)
        fsetSclData.R11 = sA011
        Get_A012_NAME(tSCL("R12"), sA011)
        fsetSclData.R12 = sA011
        Get_A012_NAME(tSCL("R13"), sA011)
        fsetSclData.R13 = sA011
        Get_A012_NAME(tSCL("R14"), sA011)
        fsetSclData.R14 = sA011
        '-------------------------------------------------------------
        Get_A012_NAME(tSCL("C1"), sA011)
        ' The C fields are converted exactly like the R fields and share the same output variable.
        fsetSclData.C1 = sA011
        Get_A012_NAME(tSCL("C2"), sA011)
        fsetSclData.C2 = sA011
        Get_A012_NAME(tSCL("C3"), sA011)
        fsetSclData.C3 = sA011
        Get_A012_NAME(tSCL("C4"), sA011)
        fsetSclData.C4 = sA011
        Get_A012_NAME(tSCL("C5"), sA011)
        fsetSclData.C5 = sA011

        ' CODE39 and the four contact fields are copied raw. Of these, only P02_NAME, P02_TEL and
        ' CONT_NAME are decoded, at Rows.Add.
        fsetSclData.FCODE39 = tSCL("CODE39")            'CODE39
        fsetSclData.FP02_NAME = tSCL("P02_NAME")        '操作者姓名
        fsetSclData.FP02_TEL = tSCL("P02_TEL")          '操作者電話
        fsetSclData.FCONT_NAME = tSCL("CONT_NAME")      '解說人
        fsetSclData.FBMSBASE_LICLINK_1 = tSCL("BMSBASE_LICLINK_1")      '來照

        Try
            ' Keeps only the text before the first dash. For example, AB12-34-5 splits into three
            ' parts and FCODE39_1 becomes AB12, while a value with no dash comes back whole as the
            ' single part.
            Dim Dash() As String = fsetSclData.FCODE39.Split("-")
            If Dash.Length >= 1 Then
                fsetSclData.FCODE39_1 = Dash(0)
            Else
                fsetSclData.FCODE39_1 = fsetSclData.FCODE39
            End If
        Catch ex As Exception
            ' A failure here, such as when FCODE39 holds no value, only produces a warning and the
            ' run continues. FCODE39_1 then keeps whatever it held before, and that value goes
            ' into the row.
            System.Windows.Forms.MessageBox.Show(ex.Message & ", FCODE39=" & fsetSclData.FCODE39, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' Values are listed in exactly the column order set up by SetDataGridPrivate_CLSWork_T, 80
        ' in total, and are matched by position, not by name. Seven text fields pass through
        ' GetBase64 here, so bad Base64 or a decoded text longer than its column stops the row
        ' from being added and PrintWork reports the error.
        MyTable.Rows.Add(New Object() {fsetSclData.FSCD_NO,
                                       fsetSclData.FSCD_SEQ,
                                       fsetSclData.FREG_KIND,
                                       GetBase64(fsetSclData.FP01_NAME),
                                       GetBase64(fsetSclData.FCTC_NUM),
                                       GetBase64(fsetSclData.FADDR_DES),
                                       GetBase64(fsetSclData.FLAND_DES),
                                       fsetSclData.FCODE_A01101_Y,
                                       fsetSclData.FCODE_A01101_N,
                                       fsetSclData.FCODE_A01101_NN,
                                       fsetSclData.FCODE_A01102_Y,
                                       fsetSclData.FCODE_A01102_N,
                                       fsetSclData.FCODE_A01102_NN,
                                       fsetSclData.FCODE_A01103_Y,
                                       fsetSclData.FCODE_A01103_N,
                                       fsetSclData.FCODE_A01103_NN,
                                       fsetSclData.FCODE_A01104_Y,
                                       fsetSclData.FCODE_A01104_N,
                                       fsetSclData.FCODE_A01104_NN,
                                       fsetSclData.FCODE_A01105_Y,
                                       fsetSclData.FCODE_A01105_N,
                                       fsetSclData.FCODE_A01105_NN,
                                       fsetSclData.FCODE_A01106_Y,
                                       fsetSclData.FCODE_A01106_N,
                                       fsetSclData.FCODE_A01106_NN,
                                       fsetSclData.FCODE_A01107_Y,
                                       fsetSclData.FCODE_A01107_N,
                                       fsetSclData.FCODE_A01107_NN,
                                       fsetSclData.FCODE_A01108_Y,
                                       fsetSclData.FCODE_A01108_N,
                                       fsetSclData.FCODE_A01108_NN,
                                       fsetSclData.FCODE_A01109_Y,
                                       fsetSclData.FCODE_A01109_N,
                                       fsetSclData.FCODE_A01109_NN,
                                       fsetSclData.FCODE_A01110_Y,
                                       fsetSclData.FCODE_A01110_N,
                                       fsetSclData.FCODE_A01110_NN,
                                       fsetSclData.FCODE_A01111_Y,
                                       fsetSclData.FCODE_A01111_N,
                                       fsetSclData.FCODE_A01111_NN,
                                       fsetSclData.FCODE_A01112_Y,
                                       fsetSclData.FCODE_A01112_N,
                                       fsetSclData.FCODE_A01112_NN,
                                       fsetSclData.FCODE_A01113_Y,
                                       fsetSclData.FCODE_A01113_N,
                                       fsetSclData.FCODE_A01113_NN,
                                       fsetSclData.FCODE_A01114_Y,
                                       fsetSclData.FCODE_A01114_N,
                                       fsetSclData.FCODE_A01114_NN,
                                       fsetSclData.FCODE_A01115_Y,
                                       fsetSclData.FCODE_A01115_N,
                                       fsetSclData.FCODE_A01115_NN,
                                       fsetSclData.FCODE_A01116_Y,
                                       fsetSclData.FCODE_A01116_N,
                                       fsetSclData.FCODE_A01116_NN,
                                       fsetSclData.R1,
                                       fsetSclData.R2,
                                       fsetSclData.R3,
                                       fsetSclData.R4,
                                       fsetSclData.R5,
                                       fsetSclData.R6,
                                       fsetSclData.R7,
                                       fsetSclData.R8,
                                       fsetSclData.R9,
                                       fsetSclData.R10,
                                       fsetSclData.R11,
                                       fsetSclData.FCODE39,
                                       fsetSclData.FCODE39_1,
                                       GetBase64(fsetSclData.FP02_NAME),            '操作者姓名
                                       GetBase64(fsetSclData.FP02_TEL),             '操作者電話
                                       GetBase64(fsetSclData.FCONT_NAME),           '解說人
                                       fsetSclData.FBMSBASE_LICLINK_1,              '來照
                                       fsetSclData.R12,
                                       fsetSclData.R13,
                                       fsetSclData.R14,
                                       fsetSclData.C1,
                                       fsetSclData.C2,
                                       fsetSclData.C3,
                                       fsetSclData.C4,
                                       fsetSclData.C5})

    End Sub

End Class
