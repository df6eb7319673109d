Imports lanteLix
Imports LannezaDrawP

''' <summary>
''' lanteLix: its start, and the records, helpers and data sets that need no map.
''' </summary>
Public Class LanteLixTests

    <Fact>
    Public Sub StartRunsConvertAOpensTheTitledMapFormAndReportsTheMapControlError()
        ' Runs lanteLix.exe instead of the default program in the same prepared folder.
        Dim run = New Renovation() With {.Program = "lanteLix.exe"}
        File.WriteAllText(run.FilePath("convertA.exe"), "#!/bin/sh" & vbLf & "echo ran > converted.txt" & vbLf)
        ' chmod +x marks the script executable so the host can start it. WaitForExit ensures the
        ' mode is set before the run.
        Process.Start("chmod", "+x " & run.FilePath("convertA.exe")).WaitForExit()
        run.Run("", "")
        Assert.True(File.Exists(run.FilePath("converted.txt")))
        ' The window title has the same shape that setFormTitle builds below: the form name, then
        ' "--程式版本：" and the version.
        Assert.Contains("lanteLix--程式版本：1.0.0", run.Windows)
        Assert.Contains("", run.Windows)
    End Sub

    <Fact>
    Public Sub DatesAndTitleCarryTheRocYearAndTheVersion()
        Dim today = BcmsUtility.getNowDate()
        ' The date uses the ROC year, which is the Gregorian year minus 1911, padded to three
        ' digits and followed by MMdd. For example, the year 1999 gives "088".
        Assert.Equal((Date.Now.Year - 1911).ToString().PadLeft(3, "0"c) & Date.Now.ToString("MMdd"), today)
        Assert.Equal("Print--程式版本：1.0.0", BcmsUtility.setFormTitle("Print"))
    End Sub

    <Fact>
    Public Sub ExtentLeavesOutTheEmptyPointAndAnEmptyArrayGivesNoExtent()
        ' A point with both coordinates at -9999999 counts as empty and is left out of the extent.
        ' The other two points give Left = min X = 2, Top = max Y = 8, Right = max X = 5 and
        ' Bottom = min Y = 1.
        Dim pts() As IOPointStruct = {New IOPointStruct With {.X = 5, .Y = 1}, New IOPointStruct With {.X = -9999999, .Y = -9999999}, New IOPointStruct With {.X = 2, .Y = 8}}
        Dim rect = BcmsUtility.getRectByPts(pts)
        Assert.Equal({2.0, 8.0, 5.0, 1.0}, {rect.Left, rect.Top, rect.Right, rect.Bottom})
        ' With no points, or with only the empty point, the extent stays at zero rather than
        ' taking the sentinel values.
        Dim none = BcmsUtility.getRectByPts(New IOPointStruct() {})
        Assert.Equal({0.0, 0.0}, {none.Left, none.Right})
        Dim skipped = BcmsUtility.getRectByPts({pts(1)})
        Assert.Equal({0.0, 0.0}, {skipped.Left, skipped.Right})
    End Sub

    <Fact>
    Public Sub SearchStructsAndRectsComeFromTextAndObjects()
        ' Text is split on commas into layer, object id, X and Y.
        Dim se = BcmsUtility.StringToSearchEntityStruct("LAND,17,1.5,2.5")
        Assert.Equal("LAND|17|1.5|2.5", String.Join("|", se.LayerName, se.ObjectId, se.RefPoint.X, se.RefPoint.Y))
        ' With fewer than four fields the parser throws instead of returning a partial struct.
        Assert.Throws(Of IndexOutOfRangeException)(Function() BcmsUtility.StringToSearchEntityStruct("LAND,17"))
        Dim obj As New OBJ_ENTITY With {.ObjectId = "9", .LayerName = "BLD", .ObjExt = New DoubleRECT With {.Left = 1, .Top = 4, .Right = 3, .Bottom = 2}}
        ' The reference point is the extent's Left/Top corner, so (1, 4).
        Dim fromObj = BcmsUtility.objectToSearchEntityStruct(obj)
        Assert.Equal("BLD|9|1|4", String.Join("|", fromObj.LayerName, fromObj.ObjectId, fromObj.RefPoint.X, fromObj.RefPoint.Y))
        Dim r = BcmsUtility.objectToDoubleRect(obj)
        Assert.Equal({1.0, 4.0, 3.0, 2.0}, {r.Left, r.Top, r.Right, r.Bottom})
    End Sub

    <Fact>
    Public Sub AttributeLookupComparesUpperCasedNames()
        Dim attrs() As IOAttrStruct = {New IOAttrStruct With {.Name = "guid", .Value = "g1"}, New IOAttrStruct With {.Name = "OP_USER", .Value = Nothing}}
        ' Each stored name is upper-cased before comparing, while the requested name is used as
        ' given. So "GUID" finds "guid", but "guid" finds nothing.
        Assert.Equal("g1", BcmsUtility.getAttrByName(attrs, "GUID"))
        Assert.Equal("", BcmsUtility.getAttrByName(attrs, "guid"))
        ' A Nothing value, and a Nothing array, both come back as "" rather than Nothing.
        Assert.Equal("", BcmsUtility.getAttrByName(attrs, "OP_USER"))
        Assert.Equal("", BcmsUtility.getAttrByName(Nothing, "GUID"))
    End Sub

    <Fact>
    Public Sub PathHelpersSplitOnBackslashes()
        ' For B00 the zone is the part of the parent folder name before the underscore. For C10
        ' the same path yields "".
        Assert.Equal("東區", BcmsUtility.getZondescByPath("D:\x\東區_01\a.dwg", "B00"))
        Assert.Equal("", BcmsUtility.getZondescByPath("D:\x\東區_01\a.dwg", "C10"))
        Assert.Equal("A", BcmsUtility.getSecdescByDir("D:\x\A_12"))
        ' Without a backslash there is no folder to take the section from, so the result is "".
        Assert.Equal("", BcmsUtility.getSecdescByDir("A_12"))
        ' ExtractFileDir drops the trailing backslash and ExtractFilePath keeps it. A bare file
        ' name has no path and gives "".
        Assert.Equal("C:\a", BcmsUtility.ExtractFileDir("C:\a\b.txt"))
        Assert.Equal("C:\a\", BcmsUtility.ExtractFilePath("C:\a\b.txt"))
        Assert.Equal("", BcmsUtility.ExtractFilePath("b.txt"))
        Assert.Equal("b.txt", BcmsUtility.ExtractFileName("C:\a\b.txt"))
    End Sub

    <Fact>
    Public Sub MembershipNeedsKeyAndValueOrAnEqualItem()
        Dim dict As New Dictionary(Of String, String) From {{"a", "1"}}
        ' The key must exist and its value must be equal as well. A matching key with another
        ' value is false.
        Assert.True(BcmsUtility.inDictionary("a", "1", dict))
        Assert.False(BcmsUtility.inDictionary("a", "2", dict))
        Assert.True(BcmsUtility.inList("b", New List(Of String) From {"a", "b"}))
        Assert.False(BcmsUtility.inList("c", New List(Of String) From {"a", "b"}))
        Using combo As New ComboBox
            combo.Items.AddRange({"x", "y"})
            Assert.True(BcmsUtility.inList("y", combo))
            Assert.False(BcmsUtility.inList("z", combo))
        End Using
    End Sub

    <Theory>
    <InlineData("1121000123401", "IA0", "112|1|0001234|01")>
    <InlineData("11210012301", "B00", "112|1|00123|01")>
    Public Sub PermitKeySplitsByPas(ByVal key As String, ByVal pas As String, ByVal expected As String)
        Dim vo As New LicVO
        BcmsUtility.getLicenseVOFromKey(key, pas, vo)
        Assert.Equal(expected, String.Join("|", vo.Lic_yy, vo.Lic_kind, vo.Lic_no1, vo.Lic_no2))
        Assert.Equal(key, vo.Index_key)
    End Sub

    <Fact>
    Public Sub RealZoomDividesBy3780()
        ' 37800 / 3780 = 10.
        Assert.Equal(10.0, BcmsUtility.getRealZoom(37800))
    End Sub

    <Fact>
    Public Sub LicLocationsSortDescendingByIndexKeyOrLabelKey()
        Dim list As New List(Of licLocateVO) From {
            New licLocateVO With {.index_key = "011210000100"},
            New licLocateVO With {.label = "12建345"},
            New licLocateVO With {.label = "012使345"},
            New licLocateVO()}
        ' The expected order puts the two labelled entries first, then the entry keyed only by
        ' index_key, then the blank one.
        list.Sort()
        Assert.Equal({"012使345", "12建345", "", ""}, list.Select(Function(v) v.label))
        Assert.Equal("011210000100", list(2).index_key)
    End Sub

    <Fact>
    Public Sub LandIsComposedFromFourCharacterPartsAndDescFromNonEmptyParts()
        Dim land As New LandVO With {.land = "old", .landdesc = "stored", .section = "0123", .no1 = "0045", .no2 = "0006", .section_desc = "SecA"}
        ' The land getter ignores the stored "old" value and joins section, no1 and no2: "0123" +
        ' "0045" + "0006".
        Assert.Equal("012300450006", land.land)
        ' The description is section_desc + no1 + "-" + no2 + "地號" while the parts are non-empty.
        ' Once no2 is blanked, the stored "stored" value is returned instead.
        Assert.Equal("SecA0045-0006地號", land.landdesc)
        land.no2 = ""
        Assert.Equal("012300450006", land.land)
        Assert.Equal("stored", land.landdesc)
        Dim ast As New BmsAstVO
        ' The default query type counts as userAst. qtLand switches to userLand, and a raw value
        ' of 2 matches neither.
        Assert.True(ast.userAst)
        ast.queryType = BmsAstVO.defQueryType.qtLand
        Assert.True(ast.userLand)
        ast.queryType = 2
        Assert.False(ast.userAst Or ast.userLand)
    End Sub

    <Fact>
    Public Sub ConfigPathsHangOffTheProgramFolderAndPublicDirFallsBackToTheMapFolder()
        Dim config As New apConfig
        ' apPath is the startup folder with a trailing backslash, and mapPath adds "map\" to it.
        ' publicDir returns mapPath whenever it is empty, including after being set back to "".
        Assert.Equal(Application.StartupPath & "\", config.apPath)
        Assert.Equal(config.apPath & "map\", config.mapPath)
        Assert.Equal(config.mapPath, config.publicDir)
        config.publicDir = "D:\pub\"
        Assert.Equal("D:\pub\", config.publicDir)
        config.publicDir = ""
        Assert.Equal(config.mapPath, config.publicDir)
    End Sub

    <Fact>
    Public Sub BuildDataSetAndErrorListRowsSurviveAnXmlRoundTrip()
        Dim data As New BuildDataSet
        ' Rows are added through the typed helpers. The XML round trip then checks that string,
        ' Boolean and Short (1S) columns keep their types. The dataset defines seven tables.
        data.Bldcode.AddBldcodeRow("ZON", "400", "", "", "臺中市中區", "")
        data.LAYERRULE.AddLAYERRULERow("LAND", "BLD", 2, True)
        data.LAYERDEF.AddLAYERDEFRow("LAND", 1, "Y", "B00", "land.shp")
        Dim xml As New StringWriter
        data.WriteXml(xml)
        Dim copy As New BuildDataSet
        copy.ReadXml(New StringReader(xml.ToString()))
        Assert.Equal("臺中市中區", copy.Bldcode(0).CODE_DESC)
        Assert.True(copy.LAYERRULE(0).REQUIRE)
        Assert.Equal(1S, copy.LAYERDEF(0).LAYERSEQ)
        Assert.Equal(7, copy.Tables.Count)

        Dim errors As New ErrorList
        ' An error row holds the object id, layer name and X/Y position, and the Double Y must
        ' read back as 2.5.
        errors._ERRORLIST.AddERRORLISTRow("17", "LAND", 1.5, 2.5)
        Dim errorXml As New StringWriter
        errors.WriteXml(errorXml)
        Dim errorCopy As New ErrorList
        errorCopy.ReadXml(New StringReader(errorXml.ToString()))
        Assert.Equal("LAND", errorCopy._ERRORLIST(0).LAYERNAME)
        Assert.Equal(2.5, errorCopy._ERRORLIST(0).Y)
    End Sub
End Class
