Imports System.Text

''' <summary>
''' The rules that the renovation jobs rest on, through the program's own forms.
''' </summary>
Public Class RenovationRuleTests

    <Theory>
    <InlineData("C", "R路", "5", "", "12", "1", "", "B2", "", "", "CR路5巷12-1號地下2層")>
    <InlineData("", "R路", "", "", "12", "", "2", "5", "", "", "R路12號之2, 5樓")>
    <InlineData("", "R路", "", "2衖", "", "1", "", "", "", "附1", "R路2衖附1")>
    <InlineData("", "R路", "", "3", "8", "", "", "", "3", "A", "R路3弄8號之3, A室")>
    Public Sub CombAddrJoinsTheAddressParts(a1 As String, a2 As String, a3 As String, a4 As String, a5 As String, a6 As String, a6_1 As String, a7 As String, a7_1 As String, a8 As String, expected As String)
        ' The form is only constructed, not shown, so combAddr can be called directly.
        Using form As New renovation_i80.frmPccI80
            ' In the first row, "C" and "R路" lead, "5" gains 巷, "12" gains 號 with "-1" before it,
            ' and "B2" becomes 地下2層. In the third row, "2衖" and "附1" are used as given.
            Assert.Equal(expected, form.combAddr(a1, a2, a3, a4, a5, a6, a6_1, a7, a7_1, a8, ""))
        End Using
    End Sub

    <Theory>
    <InlineData("I80TEST001 YYYMMDD=1120305 NO1=N NO2=7", "COM_ID: 台中市建字第A000123-2號|COM_TEC_NO: 台中市建字第A000123-2號|BUILD_ID: 專甲K字第12-3|YYYMMDD_NO1_NO2: 112 年 03 月 05 日  N字第7號|STORY_CODE: 地上二層")>
    <InlineData("I80TEST002", "COM_ID: 內營室業字號77號|COM_TEC_NO: 內營室技字號88號|BUILD_ID: 內營室業字號99號|BUILD_TEC_NO: T55|YYYMMDD_NO1_NO2: " & vbLf)>
    Public Sub BmsbldBuildsCompanyAndBuilderIdsAndTheDateLine(ByVal arguments As String, ByVal expected As String)
        ' INDEX_KEY is followed by optional fields. YYYMMDD=1120305 with NO1=N and NO2=7 gives
        ' "112 年 03 月 05 日  N字第7號", and without them the line is empty.
        Dim text = New Renovation().WithBuildMdb().Run("PAS=I80 TYPE=A0 INDEX_KEY=" & arguments).PngText("i80print/renovation_i80_A0.0.png")
        ' Each piece only has to appear somewhere in the PNG text; their order is not checked.
        For Each line As String In expected.Split("|"c)
            Assert.Contains(line, text)
        Next
    End Sub

    <Fact>
    Public Sub I40_17RendersTheFloorTableEndingInATotalOfRoundedValuesAndLooksUpCodes()
        Dim text = New Renovation().WithBuildMdb().Run("PAS=I40 INDEX_KEY=I80TEST001 TYPE=I40_17").PngText("i80print/renovation_I40_17.0.png")
        Assert.Contains("BMSSTAIR_STORY_CODE: 地上一層", text)
        ' A floor area of 100 prints as "100", while the total and the old height print with two
        ' decimals.
        Assert.Contains("BMSSTAIR_STORY_AREA: 100" & vbLf, text)
        Assert.Contains("BMSSTAIR_STORY_CODE: 總計", text)
        Assert.Contains("BMSSTAIR_STORY_AREA: 200.00", text)
        Assert.Contains("BMSSTAIR_STORY_HEIGHT_OLD: 6.00", text)
        ' Looked-up descriptions keep their padding, so the trailing spaces are part of what is
        ' expected.
        Assert.Contains("USE_CATEGORY_CODE1_DESC: 辦公服務類    " & vbLf, text)
        Assert.Contains("BUILDING_KIND1_DESC: 鋼筋混凝土造", text)
        Assert.Contains("PUBLIC_CODE: 供公眾使用", text)
        Assert.Contains("FLOOR_ALL: 地上 12 層 地下 3 層 1 幢 2 棟 48 戶", text)
        Assert.Contains("BMSP01_CNAME: 王大明", text)
    End Sub

    <Fact>
    Public Sub I30RowMarksChecksAndDecodesBase64Fields()
        Dim b64 = Function(s As String) Convert.ToBase64String(Encoding.UTF8.GetBytes(s))
        ' The field values are base64. "A===" cannot be decoded, so CTC_NUM must come out empty
        ' instead of stopping the run.
        Dim json = "{""SCD_NO"":""N1"",""P01_NAME"":""" & b64("王大明") & """,""CTC_NUM"":""A==="",""ADDR_DES"":""" & b64("") & """,""LAND_DES"":""A==="",""P02_NAME"":""A==="",""P02_TEL"":""A==="",""CONT_NAME"":""A==="",""L_1"":""Y"",""L_2"":""N"",""L_3"":"""",""C_1"":""Y"",""C_5"":""N"",""Check_YN"":""X""}"
        Dim run = New Renovation()
        ' The whole JSON is base64-encoded once more before it is written as the _D input.
        File.WriteAllText(run.FilePath("sampleSelfTest_i30_D.txt"), b64(json))
        File.WriteAllText(run.FilePath("sampleSelfTest_i30.txt"), "2/a/b/K9/Y")
        ' Run points http_proxy at docimp, and the server is killed once the run ends.
        Using server = run.WithDocimp()
            run.Run("PAS=I30 INDEX_KEY=K9")
            server.Kill()
        End Using
        Dim text = run.PngText("i30pdf/sampleSelfTest_i30.png")
        ' Y and N set the _Y or _N mark, an empty or absent L_3 or L_4 sets _NN, and C_1=Y and
        ' C_5=N get filled and empty boxes, while an absent C_2 gets no box.
        For Each line As String In {"P01_NAME: 王大明", "CTC_NUM: " & vbLf, "CODE_L1_Y: V", "CODE_L1_N: " & vbLf, "CODE_L2_N: V", "CODE_L3_NN: V", "CODE_L4_NN: V", "CODE_C1: ■拆除執照", "CODE_C2: 室內裝修", "CODE_C5: □山坡地雜項執照", "CHECK_YN: " & vbLf, "CODE392: K9-1"}
            Assert.Contains(line, text)
        Next
    End Sub

    <Fact>
    Public Sub PlaceholderMergeReplacesTheFirstMatchingColumnOfTextCells()
        Dim run = New Renovation().Input("sampleSelfTest_i30.txt")
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
        For Each sheetName As String In {"A", "B"}
            Dim row = book.CreateSheet(sheetName).CreateRow(0)
            row.CreateCell(0).SetCellValue("#FLD_申請基地# #FLD_起造人#")
            row.CreateCell(1).SetCellValue(42)
            row.CreateCell(2).SetCellValue("#FLD_g#/#FLD_x#")
        Next
        Using fs = File.Create(run.FilePath("FSRP/新北市建造執照掛號自主檢查表.xls"))
            book.Write(fs)
        End Using
        ' The run ends once a window titled renovationi30 shows.
        Dim cells = run.Run("PAS=I30 INDEX_KEY=A1130001", "renovationi30").XlsText("i30pdf/NewExcel_i30.xls")
        ' Both sheets are merged alike: each text cell gets one placeholder filled and keeps the
        ' other, and the numeric cell stays 42.
        Assert.Equal({"#FLD_申請基地# 王大明", "42", "V/#FLD_x#", "#FLD_申請基地# 王大明", "42", "V/#FLD_x#"}, cells)
    End Sub

    <Fact>
    Public Sub MissingTemplateWritesNothingAndMissingInputShowsAnError()
        Dim run = New Renovation().Input("sampleSelfTest_i30.txt")
        File.Delete(run.FilePath("FSRP/新北市建造執照掛號自主檢查表.xls"))
        ' Without the template, the program exits and writes no NewExcel_i30.xls.
        run.Run("PAS=I30 INDEX_KEY=A1130001")
        Assert.True(run.Exited)
        Assert.False(File.Exists(run.FilePath("i30pdf/NewExcel_i30.xls")))

        ' Awaiting "" stops at the first untitled box, so the program is killed while the box
        ' shows and Exited stays False.
        run = New Renovation().Run("PAS=I80 INDEX_KEY=T1 sampleTest", "")
        Assert.Contains("", run.Windows)
        Assert.False(run.Exited)
        Assert.False(File.Exists(run.FilePath("sampleSelfTest.png")))
    End Sub
End Class
