''' <summary>
''' Each renovation job through renovation.exe as a user starts it, in a folder holding the
''' program, its templates and the inputs of tests/data.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' Shared prefix for the I80 jobs, which pick their output by appending a TYPE token. The
    ''' trailing space keeps "INDEX_KEY=I80TEST001" and "TYPE=..." apart once concatenated into one
    ''' argument string.
    ''' </summary>
    Const A0 As String = "PAS=I80 INDEX_KEY=I80TEST001 "

    <Fact>
    Public Sub I30FillsTheExcelChecklist()
        ' Run takes the job arguments plus a second string. The Excel checklist is then read back
        ' as cell text, so each Contains checks a label and its filled value landing in one cell.
        Dim run = New Renovation().Input("sampleSelfTest_i30.txt").Run("PAS=I30 INDEX_KEY=A1130001", "renovationi30")
        Dim cells = run.XlsText("i30pdf/NewExcel_i30.xls")
        Assert.Contains("起造人：王大明", cells)
        Assert.Contains("申請基地：新北市板橋區文化段100地號", cells)
        Assert.Contains("V", cells)
    End Sub

    <Fact>
    Public Sub I30RendersTheCheckSheetWithTheDocimpCodeAndOpensIt()
        Dim run = New Renovation().Input("sampleSelfTest_i30_D.txt")
        ' Overwrites the staged input with slash-separated fields, so the name 王大明 and key
        ' A1130001 in the rendered sheet must come from this file.
        File.WriteAllText(run.FilePath("sampleSelfTest_i30.txt"), "2/王大明/板橋/A1130001/Y")
        ' The docimp server lives only inside this block. It is killed before the block ends, so
        ' only the job's own run talks to it.
        Using server = run.WithDocimp()
            run.Run("PAS=I30 INDEX_KEY=A1130001")
            server.Kill()
        End Using
        Dim text = run.PngText("i30pdf/sampleSelfTest_i30.png")
        Assert.Contains("CODE392: A1130001-1", text)
        Assert.Contains("P01_NAME: 王大明", text)
        ' explorer.log records what the job asked the shell to open, which proves the rendered PNG
        ' was opened as well as written.
        Assert.Contains("\i30pdf\sampleSelfTest_i30.png", File.ReadAllText(run.FilePath("explorer.log")))
        Assert.Contains("N113000123", File.ReadAllText(run.FilePath("docimp/A1130001.1.json")))
    End Sub

    <Fact>
    Public Sub I80SampleTestRendersTheSelfTestSheet()
        Dim run = New Renovation().Input("sampleSelfTest.txt").Run("PAS=I80 INDEX_KEY=T1 sampleTest")
        Dim text = run.PngText("sampleSelfTest.png")
        Assert.Contains("P01_NAME: 張三", text)
        Assert.Contains("CODE392: T113000456", text)
        ' The trailing line feed pins C2 as rendered with an empty value, not merely present as a
        ' prefix.
        Assert.Contains("C2: " & vbLf, text)
    End Sub

    <Fact>
    Public Sub TypeA0RendersTheCaseTables()
        Dim run = New Renovation().WithBuildMdb().Run(A0 & "TYPE=A0")
        Dim text = run.PngText("i80print/renovation_i80_A0.0.png")
        Assert.Contains("APPL_NAME: 王大明", text)
        Assert.Contains("STORY_LOCATE: 二樓", text)
        Assert.Contains("BLK_NAME: 陽台", text)
        Assert.Contains("STORY_AREA_NEW: 120.25", text)
    End Sub

    <Fact>
    Public Sub TypeE1RendersApplicantFloorsAndMemoWithLookedUpCodes()
        Dim run = New Renovation().WithBuildMdb().Run(A0 & "TYPE=E1")
        Dim text = run.PngText("i80print/renovation_i80_C21_1_E1.0.png")
        Assert.Contains("BMSP01_CNAME: 王大明", text)
        Assert.Contains("BMSSTAIR_USAGE_CODE1_DESC: 辦公室2", text)
        Assert.Contains("BMSSTAIR_STORY_CODE_TEAR: 地上二層", text)
        ' The line feed makes this an exact match, so a height such as 3.15 would fail.
        Assert.Contains("BMSSTAIR_STORY_HEIGHT_TEAR: 3.1" & vbLf, text)
        Assert.Contains("BMSSTAIR_STORY_AREA_TEAR: 12.5", text)
        Assert.Contains("DESE: 本案備註", text)
        Assert.Contains("BMSP01_O_ADDR: 400臺中市中區中區民權路5巷12-1號地下2層", text)
        Assert.Contains("BMSLAN_DIST_DESC: 臺中市中區大墩段45-3地號", text)
        Assert.Contains("BMSP02_COM_ID_WORD_DESC: 台中市建字第A123-2號", text)
        Assert.Contains("BMSP02_COM_ZIP_DESC: 臺中市中區", text)
        Assert.Contains("BMSBASE_USE_CATEGORY_CODE1: 辦公室", text)
    End Sub

    <Fact>
    Public Sub I40_18RendersSupervisorAndBuilderTables()
        Dim text = New Renovation().WithBuildMdb().Run("PAS=I40 INDEX_KEY=I80TEST001 TYPE=I40_18").PngText("i80print/renovation_I40_18.0.png")
        Assert.Contains("BOSS: 張老闆", text)
        Assert.Contains("BMSP01_CNAME: 王大明", text)
    End Sub

    <Fact>
    Public Sub Type20181228A4FillsTheOpenSpaceChecklist()
        Dim run = New Renovation()
        ' The i80pdf folder is created before the run so the workbook has a folder to be written
        ' into.
        Directory.CreateDirectory(run.FilePath("i80pdf"))
        run.Run(A0 & "TYPE=20181228A4", "renovationi80")
        Dim cells = run.XlsText("i80pdf/NewExcel_i80.xls")
        Assert.Contains("案件編號：I80TEST001", cells)
        ' Only the label is checked here, since the value after the colon may be empty.
        Assert.Contains("申請基地：", cells)
    End Sub

    <Fact>
    Public Sub Type20181228A3RendersTheApplicationForm()
        Dim run = New Renovation().Run(A0 & "TYPE=20181228A3")
        ' The A3 form is written under the sampleSelfTest_I802 name, not under its TYPE code.
        Assert.Contains("附件五：開放空間預審自行檢查申請表", run.PngText("i80print/sampleSelfTest_I802.0.png"))
    End Sub
End Class
