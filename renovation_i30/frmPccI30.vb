' Reads a "/"-separated parameter file when the form loads and, depending on its first field,
' either fills an Excel self-check template or renders a FastReport form to a PNG, then closes. In
' the Excel path, a one-row table built from the applicant and site fields supplies values for
' #FLD_…# placeholders in every sheet, and the workbook is saved under i30pdf. In the report path,
' a barcode string is first fetched from a web service by sending it the Base64 case file. The
' same file is then decoded as Base64 JSON, whose text fields are Base64 again, into the
' fsetSclData staging object and copied by position into a 76-column table that the .frx binds to
' by name. The parameter fields and code128 are form fields that Load sets and later methods read,
' so the order of steps in Load matters.
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.UserModel
Imports System.IO
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports FastReport
Imports System.Text
Imports System.Net
Imports System.Web

Public Class frmPccI30
    ''' <summary>
    ''' Holds the table from whichever PrintWork overload ran last; Button2_Click adds it to a new
    ''' DataSet for the report.
    ''' </summary>
    Private PrintTableWork As DataTable
    ''' <summary>
    ''' Staging object for one report row. SetJSONDataGrid_CLSWork_T overwrites the properties it
    ''' reads on every call, then reads them back in column order into Rows.Add.
    ''' </summary>
    Private fsetSclData As New setSclData
    ''' <summary>
    ''' These hold the "/"-separated fields of sampleSelfTest_i30.txt, filled in frmPccI30_Load.
    ''' </summary>
    Dim sMode, sApplicant, sSite, sIndexKey, sArcCheck As String
    ''' <summary>
    ''' This is set only when sMode is "2", before Button2_Click runs.
    ''' </summary>
    Private code128 As String
    ''' <summary>
    ''' Every input (parameter file, D file, templates) and the i30pdf output folder is resolved
    ''' against the executable's folder, so the working directory has no effect on which files are
    ''' used.
    ''' </summary>
    Private SystemPath As String = Application.StartupPath
    Public sPrintDataGridView As DataGridView
    ''' <summary>
    ''' Button2_Click passes this only to pick the PrintWork overload that builds the report table;
    ''' that overload does not read the grid.
    ''' </summary>
    Public ReadOnly Property PrintDataGridView() As DataGridView
        Get
            Return sPrintDataGridView
        End Get
    End Property

    ''' <summary>
    ''' Decodes Base64 text to bytes and reads them as UTF-8. For example, "5piv" gives the bytes E6
    ''' 98 AF, which is "是". The literal "A===" returns an empty string before
    ''' Convert.FromBase64String runs. Any other text that is not valid Base64 throws
    ''' FormatException, which reaches the caller's Try.
    ''' </summary>
    Private Function GetBase64(ByVal sText As String) As String
        If sText = "A===" Then
            Return ""
        End If
        Dim bytes = Convert.FromBase64String(sText)
        GetBase64 = Encoding.UTF8.GetString(bytes)
    End Function

    ''' <summary>
    ''' Marks exactly one of three outputs with "V" and blanks the other two. "Y" gives ("V", "",
    ''' ""), "N" gives ("", "V", ""), and any other value, including an empty one, gives ("", "",
    ''' "V"). Every branch writes all three, so reused variables never keep a mark from an earlier
    ''' call.
    ''' </summary>
    Private Sub Get_A011(ByVal sMO As String, ByRef sMO1 As String, ByRef sMO2 As String, ByRef sMO3 As String)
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
    ''' Sets a filled and an empty box for "Y", and the reverse for "N". For any other value both
    ''' ByRef outputs keep whatever they held before.
    ''' </summary>
    Private Sub Get_A012(ByVal sMO As String, ByRef sMO1 As String, ByRef sMO2 As String)
        If sMO = "Y" Then
            sMO1 = "■"
            sMO2 = "□"
        ElseIf sMO = "N" Then
            sMO1 = "□"
            sMO2 = "■"
        End If
    End Sub
    ''' <summary>
    ''' Builds one string holding both labelled boxes for "Y" or "N". For any other value sMO1 is
    ''' left as it was.
    ''' </summary>
    Private Sub Get_A012_NAME(ByVal sMO As String, ByRef sMO1 As String)
        If sMO = "Y" Then
            sMO1 = "■是   □否"
        ElseIf sMO = "N" Then
            sMO1 = "□是   ■否"
        End If
    End Sub
    ''' <summary>
    ''' For values other than "Y" or "N", sMO1 is cleared, so no box from the prior call carries
    ''' over in the reused sCODE_Y.
    ''' </summary>
    Private Sub Get_C(ByVal sMO As String, ByRef sMO1 As String)
        If sMO = "Y" Then
            sMO1 = "■"
        ElseIf sMO = "N" Then
            sMO1 = "□"
        Else
            sMO1 = ""
        End If
    End Sub
    ''' <summary>
    ''' Excel path. It relies on Load having already filled sApplicant and sSite. If the template is
    ''' absent, the method returns without writing anything or showing a message.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If IO.File.Exists(SystemPath + "\FSRP\新北市建造執照掛號自主檢查表.xls") Then

            Dim objDataRow As DataRow
            ' The HSSFWorkbook constructor reads the whole stream into memory, so closing the
            ' stream right after is fine. The template is never written; output goes to a separate
            ' file.
            Dim fs As New FileStream(SystemPath + "\FSRP\新北市建造執照掛號自主檢查表.xls", FileMode.Open, FileAccess.Read)
            Dim hssfwb As New HSSFWorkbook(fs)
            fs.Close()
            Dim intCols As Integer
            Dim Sheet As HSSFSheet  ''sheet
            ' The Integer overload builds the three-column table. If it fails, it has already
            ' shown the error and returns Nothing, so no workbook is written.
            PrintTableWork = PrintWork(1)
            If PrintTableWork Is Nothing Then Exit Sub
            ' SetJSONDataGrid adds exactly one row, so Rows(0) is the only data this path has.
            objDataRow = PrintTableWork.Rows(0)  ''每一筆資料對應一個frx
            ' The same row is merged into every sheet, so a placeholder is filled wherever it
            ' appears in the workbook.
            For intCols = 0 To hssfwb.NumberOfSheets - 1
                Sheet = hssfwb.GetSheetAt(intCols)
                Call MergeSheetData(Sheet, objDataRow)
            Next
            ' FileMode.Create truncates an existing file, so each run replaces the previous
            ' NewExcel_i30.xls. The i30pdf folder must already exist; Load creates it before
            ' calling here.
            Using filefs As New FileStream(SystemPath + "\i30pdf\NewExcel_i30.xls", FileMode.Create)   ''宣告檔案建制
                hssfwb.Write(filefs)   ''輸出到xls(必須與filefs同一個路徑與檔案名稱)
            End Using
            hssfwb = Nothing

            MsgBox("執行完成!")

        End If

    End Sub
    ''' <summary>
    ''' Each placeholder has the form #FLD_&lt;column name&gt;#. For example, if a cell reads
    ''' "起造人：#FLD_起造人#" and sApplicant is "X", the cell becomes "起造人：X". The column g turns "#FLD_g#" into
    ''' "V".
    ''' </summary>
    Private Sub MergeSheetData(ByRef sheet As HSSFSheet, ByVal drData As DataRow)  ''將一張sheet內的#FLD_#改成一筆資料庫資料
        Dim rowCount As Integer = 0
        ' GetRow returns Nothing for rows that hold no cells, and the next check skips those.
        For intRow As Integer = sheet.FirstRowNum To sheet.LastRowNum
            Dim row As HSSFRow
            row = sheet.GetRow(intRow)  ''每一列
            If Not IsNothing(row) Then
                ' Each cell is tested against every column name in table order (起造人, 申請基地, g), so
                ' the cost is cells times columns.
                For intCol As Integer = row.FirstCellNum To row.LastCellNum
                    For Each dc As DataColumn In drData.Table.Columns
                        ' The Try wraps each test. A cell whose StringCellValue throws, such as a
                        ' numeric cell, or a value CStr cannot convert is skipped, and the merge
                        ' carries on with the next candidate.
                        Try
                            Dim check_str As String = String.Format("#FLD_{0}#", dc.ColumnName)  ''ex #FLD_APL_NAME#
                            If Not IsNothing(row.GetCell(intCol)) Then  ''cell存在
                                Dim cell_value As String = row.GetCell(intCol).StringCellValue  ''cell內的值
                                ' Contains is case-sensitive and needs the whole token, so
                                ' "#FLD_g#" matches only the g column and never a column whose
                                ' name merely starts with g.
                                If cell_value.Contains(check_str) Then   ''確認cell內是否含有#FLD_#
                                    rowCount += 1
                                    Dim oldValue As String = row.GetCell(intCol).StringCellValue
                                    row.GetCell(intCol).SetCellValue(oldValue.Replace(check_str, CStr(drData(dc.ColumnName))))  ''把值取代掉
                                    ' Leaving the column loop after one replacement means a cell
                                    ' holding two different placeholders gets only the one whose
                                    ' column comes first in table order.
                                    Exit For
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                Next

            End If
        Next
    End Sub

    ''' <summary>
    ''' After any exception the message is shown and Nothing is returned, and the caller stops.
    ''' </summary>
    Public Function PrintWork(ByRef sPageNo As Integer) As DataTable
        Try
            Dim MyTable As DataTable = New DataTable

            ' The columns must exist before SetJSONDataGrid adds its row, because that row is
            ' filled by position.
            SetDataGridPrivate(MyTable)
            SetJSONDataGrid(MyTable, sPageNo)
            ' Only MergeSheetData uses this table, and it reads the column names, not the table
            ' name.
            MyTable.TableName = "CLSWORK_T"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The three column names are the keys the Excel template uses in #FLD_name# placeholders.
    ''' Their order must match the positional values in SetJSONDataGrid.
    ''' </summary>
    Sub SetDataGridPrivate(ByRef MyTable As DataTable)
        Dim MyColumn As DataColumn
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "起造人"
        MyColumn.MaxLength = 200
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "申請基地"
        MyColumn.MaxLength = 200
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "g"
        MyColumn.MaxLength = 200
        MyTable.Columns.Add(MyColumn)

    End Sub

    ''' <summary>
    ''' Adds the single row that Button1_Click reads as Rows(0).
    ''' </summary>
    Sub SetJSONDataGrid(ByRef MyTable As DataTable, ByRef sPageNo As Integer)
        ' The three values fill 起造人, 申請基地 and g in that order. Either sApplicant or sSite over 200
        ' characters makes Rows.Add throw.
        MyTable.Rows.Add(sApplicant, sSite, "V")
    End Sub

    Private Sub frmPccI30_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is never shown. Load runs the whole job without user input, and the buttons are
        ' reached by direct calls.
        Me.Hide()
        Dim objStreamReader As StreamReader
        Dim allArgs As String = ""
        Dim dirpath As String
        Try
            ''改成只讀一行 ,再以,號區隔
            ' Encoding.Default is the system ANSI code page, so the parameter file must be saved
            ' in that code page.
            objStreamReader = New StreamReader(SystemPath & "\sampleSelfTest_i30.txt", System.Text.Encoding.Default)
            ' Lines are joined with no separator, so a parameter file split over several lines
            ' reads as one line. Because of the "/" split below, no field can contain "/". Fields
            ' after the fifth are ignored.
            Do Until objStreamReader.EndOfStream = True
                allArgs = allArgs + objStreamReader.ReadLine()
            Loop
            objStreamReader.Close()

            ' The folder is created before either mode runs. Both outputs are written into it, and
            ' the FileStream in Button1_Click throws DirectoryNotFoundException if it is missing.
            dirpath = SystemPath & "\i30pdf"
            If System.IO.Directory.Exists(dirpath) = False Then
                My.Computer.FileSystem.CreateDirectory(dirpath)
            End If

            ' The file must yield at least five "/"-separated fields. With fewer, the index throws
            ' and the Catch shows the message. sMode picks the mode, sApplicant and sSite feed the Excel
            ' template, and sIndexKey and sArcCheck go into the service query.
            Dim fields() As String = allArgs.Split("/"c)
            sMode = fields(0)
            sApplicant = fields(1)
            sSite = fields(2)
            sIndexKey = fields(3)
            sArcCheck = fields(4)

            ' Any sMode other than "1" or "2" just closes the form without output.
            If sMode = "1" Then
                Button1_Click(Nothing, Nothing)
            ElseIf sMode = "2" Then
                ' This must run before Button2_Click, because SetJSONDataGrid_CLSWork_T copies
                ' code128 into the row. If the request fails, the message is shown and code128
                ' is left as Nothing.
                code128 = GetCODE128()
                Button2_Click(Nothing, Nothing)
            End If
            ' Both mode calls are synchronous, so their output is finished before the form closes.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Report path. It expects code128 to be set already and reads the case from the D file.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' Passing a DataGridView picks the overload that builds the 76-column table named
            ' "sampleSelfTest".
            Me.PrintTableWork = Me.PrintWork(Me.PrintDataGridView)
            ' If PrintWork fails, it has already shown the message and returns Nothing, which
            ' stops the report here.
            If PrintTableWork Is Nothing Then Exit Sub
            Dim datasource As New DataSet
            ' A DataTable can belong to only one DataSet. Each call builds a new table, so adding
            ' it to a new DataSet never conflicts with an earlier run.
            datasource.Tables.Add(PrintTableWork)
            Dim objReport As Report = New Report
            objReport.Load(SystemPath & "\fsrp\sampleSelfTest_I30.frx")
            ' RegisterData exposes each table under its TableName. The string passed to
            ' GetDataSource must equal the name set in the DataGridView PrintWork overload; for an
            ' unknown name GetDataSource returns Nothing, and setting Enabled then throws into the
            ' Catch below.
            objReport.RegisterData(datasource)
            objReport.GetDataSource("sampleSelfTest").Enabled = True
            ' Prepare builds the report pages from the registered data and must come before
            ' Export.
            objReport.Prepare()
            Dim imageExport As New FastReport.Export.Image.ImageExport
            ' Resolution is in dots per inch. A higher value gives a sharper but larger PNG.
            imageExport.Resolution = 250
            ' A fixed file name, so each run overwrites the previous image.
            objReport.Export(imageExport, SystemPath & "\i30pdf\sampleSelfTest_i30.png")
            objReport.Dispose()
            datasource = Nothing
            ' Close only closes the form. The rest of this method still runs, so the PNG is still
            ' opened.
            Me.Close()

            ' Explorer hands the file to whatever program is associated with PNG images.
            Shell("explorer " & SystemPath & "\i30pdf\sampleSelfTest_i30.png", AppWinStyle.NormalFocus)
        Catch ex As Exception
            ' Unlike the other handlers, this shows the full exception text with its stack trace,
            ' not just the message.
            MessageBox.Show(ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' The report's data source depends on the TableName set here. If an exception occurs, the
    ''' message is shown and Nothing is returned.
    ''' </summary>
    Public Function PrintWork(ByRef DataGrid As DataGridView) As DataTable
        Try
            Dim MyTable As DataTable = New DataTable

            ' Columns come first because SetJSONDataGrid_CLSWork_T adds its row by position.
            SetDataGridPrivate_CLSWork_T(MyTable)
            SetJSONDataGrid_CLSWork_T(MyTable)
            MyTable.TableName = "sampleSelfTest"
            Return MyTable
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Besides matching the positional row in SetJSONDataGrid_CLSWork_T, these column names are the
    ''' field names the .frx report binds to.
    ''' </summary>
    Sub SetDataGridPrivate_CLSWork_T(ByRef MyTable As DataTable)
        Dim MyColumn As DataColumn

        ' Every column is a string with a MaxLength. Rows.Add throws when a value is longer, so a
        ' decoded P01_NAME of 251 characters fails the whole report.
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "SCD_NO"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "SCD_SEQ"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)


        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "REG_KIND"
        MyColumn.MaxLength = 30
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "P01_NAME"
        MyColumn.MaxLength = 250
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CTC_NUM"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "ADDR_DES"
        MyColumn.MaxLength = 250
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "LAND_DES"
        MyColumn.MaxLength = 200
        MyTable.Columns.Add(MyColumn)


        ' Each CODE_L triple receives "V" or "" from Get_A011, well within MaxLength 5.
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L1_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L1_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L1_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L2_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L2_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L2_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L3_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L3_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L3_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L4_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L4_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L4_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L5_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L5_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L5_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L6_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L6_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L6_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L7_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L7_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L7_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L8_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L8_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L8_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L9_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L9_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L9_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L10_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L10_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_L10_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        ' The CODE_R columns are always filled with empty strings in SetJSONDataGrid_CLSWork_T.
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R1_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R1_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R1_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R2_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R2_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R2_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R3_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R3_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R3_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R4_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R4_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R4_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R5_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R5_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R5_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R6_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R6_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R6_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R7_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R7_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R7_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R8_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R8_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R8_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R9_Y"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R9_N"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_R9_NN"
        MyColumn.MaxLength = 5
        MyTable.Columns.Add(MyColumn)


        ' Each CODE_C column gets a box glyph plus a label, such as "■拆除執照" (five characters),
        ' within the limit of 20.
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_C1"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_C2"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_C3"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_C4"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE_C5"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE39"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        ' CODE392 is the 71st column and receives code128 through FCODE39_1, so a service reply
        ' longer than 20 characters makes Rows.Add throw.
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CODE392"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        ' P02_NAME, P02_TEL and CONT_NAME hold Base64-decoded text, and each must fit in 20
        ' characters after decoding.
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "P02_NAME"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "P02_TEL"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)
        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CONT_NAME"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "BMSBASE_LICLINK_1"
        MyColumn.MaxLength = 20
        MyTable.Columns.Add(MyColumn)

        MyColumn = New DataColumn
        MyColumn.DataType = System.Type.GetType("System.String")
        MyColumn.ColumnName = "CHECK_YN"
        MyColumn.MaxLength = 1
        MyTable.Columns.Add(MyColumn)
    End Sub
    ''' <summary>
    ''' Turns the case file into the single report row. The file is read, decoded from Base64,
    ''' parsed as JSON, and its fields are mapped through fsetSclData. The row goes into the table
    ''' SetDataGridPrivate_CLSWork_T defined. Exceptions are not caught here; they reach PrintWork's
    ''' Try.
    ''' </summary>
    Sub SetJSONDataGrid_CLSWork_T(ByRef MyTable As DataTable)
        Dim objStreamReader As StreamReader
        Dim strdata As String = ""
        ''改成只讀一行 ,再以,號區隔
        ' This is the same D file that GetCODE128 sends to the service. The barcode reply and the
        ' printed fields therefore come from one case.
        objStreamReader = New StreamReader(SystemPath & "\sampleSelfTest_i30_D.txt", System.Text.Encoding.Default)
        ' Lines are joined with no separator, so Base64 text wrapped over several lines is
        ' rejoined into one string before decoding.
        Do Until objStreamReader.EndOfStream = True
            strdata = strdata + objStreamReader.ReadLine()
        Loop
        objStreamReader.Close()

        ' Get_A011 and Get_C fill these as ByRef outputs and they are reused for every checklist
        ' item.
        Dim sCODE_Y, sCODE_N, sCODE_NN As String
        sCODE_Y = ""
        sCODE_N = ""
        sCODE_NN = ""

        ' The file is decoded in two layers: the whole text is Base64 of a JSON document.
        ' DirectCast needs a top-level JSON object; an array or a scalar throws
        ' InvalidCastException.
        Dim jsonData As JObject = DirectCast(JsonConvert.DeserializeObject(GetBase64(strdata)), JObject)
        ' SCD_NO, SCD_SEQ, REG_KIND, CODE39 and BMSBASE_LICLINK_1 are copied as stored. The name,
        ' number, address, land and contact fields are themselves Base64 and are decoded again
        ' through GetBase64.
        fsetSclData.FSCD_NO = CStr(jsonData("SCD_NO"))
        fsetSclData.FSCD_SEQ = CStr(jsonData("SCD_SEQ"))
        fsetSclData.FREG_KIND = CStr(jsonData("REG_KIND"))
        fsetSclData.FP01_NAME = GetBase64(CStr(jsonData("P01_NAME")))
        fsetSclData.FCTC_NUM = GetBase64(CStr(jsonData("CTC_NUM")))
        fsetSclData.FADDR_DES = GetBase64(CStr(jsonData("ADDR_DES")))
        fsetSclData.FLAND_DES = GetBase64(CStr(jsonData("LAND_DES")))

        ' L_1 through L_10 each pass through Get_A011. Because every branch writes all three
        ' outputs, nothing from one item carries into the next.
        Call Get_A011(CStr(jsonData("L_1")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L1_Y = sCODE_Y
        fsetSclData.FCODE_L1_N = sCODE_N
        fsetSclData.FCODE_L1_NN = sCODE_NN
        Call Get_A011(CStr(jsonData("L_2")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L2_Y = sCODE_Y
        fsetSclData.FCODE_L2_N = sCODE_N
        fsetSclData.FCODE_L2_NN = sCODE_NN
        Call Get_A011(CStr(jsonData("L_3")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L3_Y = sCODE_Y
        fsetSclData.FCODE_L3_N = sCODE_N
        fsetSclData.FCODE_L3_NN = sCODE_NN

        Call Get_A011(CStr(jsonData("L_4")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L4_Y = sCODE_Y
        fsetSclData.FCODE_L4_N = sCODE_N
        fsetSclData.FCODE_L4_NN = sCODE_NN

        Call Get_A011(CStr(jsonData("L_5")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L5_Y = sCODE_Y
        fsetSclData.FCODE_L5_N = sCODE_N
        fsetSclData.FCODE_L5_NN = sCODE_NN

        Call Get_A011(CStr(jsonData("L_6")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L6_Y = sCODE_Y
        fsetSclData.FCODE_L6_N = sCODE_N
        fsetSclData.FCODE_L6_NN = sCODE_NN

        Call Get_A011(CStr(jsonData("L_7")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L7_Y = sCODE_Y
        fsetSclData.FCODE_L7_N = sCODE_N
        fsetSclData.FCODE_L7_NN = sCODE_NN

        Call Get_A011(CStr(jsonData("L_8")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L8_Y = sCODE_Y
        fsetSclData.FCODE_L8_N = sCODE_N
        fsetSclData.FCODE_L8_NN = sCODE_NN

        Call Get_A011(CStr(jsonData("L_9")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L9_Y = sCODE_Y
        fsetSclData.FCODE_L9_N = sCODE_N
        fsetSclData.FCODE_L9_NN = sCODE_NN

        Call Get_A011(CStr(jsonData("L_10")), sCODE_Y, sCODE_N, sCODE_NN)
        fsetSclData.FCODE_L10_Y = sCODE_Y
        fsetSclData.FCODE_L10_N = sCODE_N
        fsetSclData.FCODE_L10_NN = sCODE_NN

        ' These are set blank without reading any JSON key, so the R rows print empty whatever the
        ' file holds.
        fsetSclData.FCODE_R1_Y = ""
        fsetSclData.FCODE_R1_N = ""
        fsetSclData.FCODE_R1_NN = ""
        fsetSclData.FCODE_R2_Y = ""
        fsetSclData.FCODE_R2_N = ""
        fsetSclData.FCODE_R2_NN = ""
        fsetSclData.FCODE_R3_Y = ""
        fsetSclData.FCODE_R3_N = ""
        fsetSclData.FCODE_R3_NN = ""
        fsetSclData.FCODE_R4_Y = ""
        fsetSclData.FCODE_R4_N = ""
        fsetSclData.FCODE_R4_NN = ""
        fsetSclData.FCODE_R5_Y = ""
        fsetSclData.FCODE_R5_N = ""
        fsetSclData.FCODE_R5_NN = ""
        fsetSclData.FCODE_R6_Y = ""
        fsetSclData.FCODE_R6_N = ""
        fsetSclData.FCODE_R6_NN = ""
        fsetSclData.FCODE_R7_Y = ""
        fsetSclData.FCODE_R7_N = ""
        fsetSclData.FCODE_R7_NN = ""
        fsetSclData.FCODE_R8_Y = ""
        fsetSclData.FCODE_R8_N = ""
        fsetSclData.FCODE_R8_NN = ""
        fsetSclData.FCODE_R9_Y = ""
        fsetSclData.FCODE_R9_N = ""
        fsetSclData.FCODE_R9_NN = ""

        ' Get_C puts a glyph before each fixed label. C_1 = "Y" gives "■拆除執照", "N" gives "□拆除執照",
        ' and any other value gives just "拆除執照".
        Call Get_C(CStr(jsonData("C_1")), sCODE_Y)
        fsetSclData.FCODE_C1 = sCODE_Y + "拆除執照"
        Call Get_C(CStr(jsonData("C_2")), sCODE_Y)
        fsetSclData.FCODE_C2 = sCODE_Y + "室內裝修"
        Call Get_C(CStr(jsonData("C_3")), sCODE_Y)
        fsetSclData.FCODE_C3 = sCODE_Y + "變更使用者"
        Call Get_C(CStr(jsonData("C_4")), sCODE_Y)
        fsetSclData.FCODE_C4 = sCODE_Y + "變更起造人"
        Call Get_C(CStr(jsonData("C_5")), sCODE_Y)
        fsetSclData.FCODE_C5 = sCODE_Y + "山坡地雜項執照"
        ' Get_C clears sCODE_Y unless the value is "Y" or "N", so any other Check_YN value prints
        ' blank. The single glyph fits CHECK_YN's MaxLength of 1.
        Call Get_C(CStr(jsonData("Check_YN")), sCODE_Y)
        fsetSclData.FCODE_Check_YN = sCODE_Y
        ' CODE39 is taken as stored, and the report prints it in the CODE39 column.
        fsetSclData.FCODE39 = CStr(jsonData("CODE39"))
        fsetSclData.FP02_NAME = GetBase64(CStr(jsonData("P02_NAME")))
        fsetSclData.FP02_TEL = GetBase64(CStr(jsonData("P02_TEL")))
        fsetSclData.FCONT_NAME = GetBase64(CStr(jsonData("CONT_NAME")))
        fsetSclData.FBMSBASE_LICLINK_1 = CStr(jsonData("BMSBASE_LICLINK_1"))
        ' This is whatever Load stored from GetCODE128. It is Nothing when the service call
        ' failed.
        fsetSclData.FCODE39_1 = code128

        ' There are 76 values, matching the column order of SetDataGridPrivate_CLSWork_T one to
        ' one. FCODE39_1 lands in CODE392 and FCODE_Check_YN in CHECK_YN. Adding or moving a
        ' column in only one of the two shifts every later value and can break a MaxLength limit.
        MyTable.Rows.Add(fsetSclData.FSCD_NO,
            fsetSclData.FSCD_SEQ,
            fsetSclData.FREG_KIND,
            fsetSclData.FP01_NAME,
            fsetSclData.FCTC_NUM,
            fsetSclData.FADDR_DES,
            fsetSclData.FLAND_DES,
            fsetSclData.FCODE_L1_Y,
            fsetSclData.FCODE_L1_N,
            fsetSclData.FCODE_L1_NN,
            fsetSclData.FCODE_L2_Y,
            fsetSclData.FCODE_L2_N,
            fsetSclData.FCODE_L2_NN,
            fsetSclData.FCODE_L3_Y,
            fsetSclData.FCODE_L3_N,
            fsetSclData.FCODE_L3_NN,
            fsetSclData.FCODE_L4_Y,
            fsetSclData.FCODE_L4_N,
            fsetSclData.FCODE_L4_NN,
            fsetSclData.FCODE_L5_Y,
            fsetSclData.FCODE_L5_N,
            fsetSclData.FCODE_L5_NN,
            fsetSclData.FCODE_L6_Y,
            fsetSclData.FCODE_L6_N,
            fsetSclData.FCODE_L6_NN,
            fsetSclData.FCODE_L7_Y,
            fsetSclData.FCODE_L7_N,
            fsetSclData.FCODE_L7_NN,
            fsetSclData.FCODE_L8_Y,
            fsetSclData.FCODE_L8_N,
            fsetSclData.FCODE_L8_NN,
            fsetSclData.FCODE_L9_Y,
            fsetSclData.FCODE_L9_N,
            fsetSclData.FCODE_L9_NN,
            fsetSclData.FCODE_L10_Y,
            fsetSclData.FCODE_L10_N,
            fsetSclData.FCODE_L10_NN,
            fsetSclData.FCODE_R1_Y,
            fsetSclData.FCODE_R1_N,
            fsetSclData.FCODE_R1_NN,
            fsetSclData.FCODE_R2_Y,
            fsetSclData.FCODE_R2_N,
            fsetSclData.FCODE_R2_NN,
            fsetSclData.FCODE_R3_Y,
            fsetSclData.FCODE_R3_N,
            fsetSclData.FCODE_R3_NN,
            fsetSclData.FCODE_R4_Y,
            fsetSclData.FCODE_R4_N,
            fsetSclData.FCODE_R4_NN,
            fsetSclData.FCODE_R5_Y,
            fsetSclData.FCODE_R5_N,
            fsetSclData.FCODE_R5_NN,
            fsetSclData.FCODE_R6_Y,
            fsetSclData.FCODE_R6_N,
            fsetSclData.FCODE_R6_NN,
            fsetSclData.FCODE_R7_Y,
            fsetSclData.FCODE_R7_N,
            fsetSclData.FCODE_R7_NN,
            fsetSclData.FCODE_R8_Y,
            fsetSclData.FCODE_R8_N,
            fsetSclData.FCODE_R8_NN,
            fsetSclData.FCODE_R9_Y,
            fsetSclData.FCODE_R9_N,
            fsetSclData.FCODE_R9_NN,
            fsetSclData.FCODE_C1,
            fsetSclData.FCODE_C2,
            fsetSclData.FCODE_C3,
            fsetSclData.FCODE_C4,
            fsetSclData.FCODE_C5,
            fsetSclData.FCODE39,
            fsetSclData.FCODE39_1,
            fsetSclData.FP02_NAME,
            fsetSclData.FP02_TEL,
            fsetSclData.FCONT_NAME,
            fsetSclData.FBMSBASE_LICLINK_1,
            fsetSclData.FCODE_Check_YN)


    End Sub

    ''' <summary>
    ''' Sends the case file to the service and returns the whole reply body as the code128 string.
    ''' If anything fails, it shows the exception and returns Nothing.
    ''' </summary>
    Private Function GetCODE128() As String
        Try
            Dim objStreamReader As StreamReader
            Dim strdata As String = ""
            ''改成只讀一行 ,再以,號區隔
            objStreamReader = New StreamReader(SystemPath & "\sampleSelfTest_i30_D.txt", System.Text.Encoding.Default)
            Do Until objStreamReader.EndOfStream = True
                strdata = strdata + objStreamReader.ReadLine()
            Loop
            objStreamReader.Close()

            Dim buffer As Byte()
            Dim client As WebClient
            client = New WebClient()
            ' Only the data text is URL-encoded. HttpUtility.UrlEncode turns the Base64 characters
            ' "+", "/" and "=" into "%2b", "%2f" and "%3d". sIndexKey and sArcCheck from the
            ' parameter file go in as they are, so they must not contain "&", "=" or spaces.
            Dim url As String = "http://building-apply.publicwork.ntpc.gov.tw/docupload/docimp?index_key=" + sIndexKey + "&datatext=" + HttpUtility.UrlEncode(strdata) + "&arccheck=" + sArcCheck
            ' DownloadData issues a GET and blocks until the reply arrives. A non-success status
            ' or a network failure raises WebException, which the Catch below handles.
            buffer = client.DownloadData(url)
            client.Dispose()
            ' The reply bytes are read as UTF-8 whatever charset the response declares, and the
            ' whole body, trimmed or not, becomes code128.
            Return Encoding.UTF8.GetString(buffer)

        Catch ex As Exception
            ' After showing the exception, the function ends without a Return, so it returns
            ' Nothing.
            MessageBox.Show(ex.ToString())
        End Try
    End Function
End Class
