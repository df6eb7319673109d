Imports lanteLix
Imports LannezaDrawP

''' <summary>
''' lanteLix's map reads through BcmsUtility, on the in-memory stand-in of the map engine.
''' </summary>
Public Class MapReadTests
    Private ReadOnly engine As New MapEngine.Engine
    ''' <summary>
    ''' Names object 7 only by its layer and id, so the point and attribute reads must fetch its
    ''' contents from the map.
    ''' </summary>
    Private ReadOnly parcel As New OBJ_ENTITY With {.LayerName = "LAND", .ObjectId = "7"}

    Public Sub New()
        ' Object 7 has three points with (-9999999,-9999999) in the middle, a seven-digit CR_DATE,
        ' an eight-digit UP_DATE and a long OP_USER.
        engine.Add("LAND", "7", CType(3, ObjectTypeDefine),
                   {New IOPointStruct With {.X = 1, .Y = 2}, New IOPointStruct With {.X = -9999999, .Y = -9999999}, New IOPointStruct With {.X = 3, .Y = 6}},
                   {New IOAttrStruct With {.Name = "guid", .Value = "G-1"}, New IOAttrStruct With {.Name = "CR_DATE", .Value = "1120305"},
                    New IOAttrStruct With {.Name = "UP_DATE", .Value = "11203051"}, New IOAttrStruct With {.Name = "OP_USER", .Value = "someone-too-long"}})
        ' Object 8 has no guid and no CR_DATE, so the conversion must fill both in.
        engine.Add("LAND", "8", CType(3, ObjectTypeDefine), {New IOPointStruct With {.X = 0.5, .Y = 4}}, {New IOAttrStruct With {.Name = "OP_USER", .Value = "amy"}, New IOAttrStruct With {.Name = "UP_DATE", .Value = "1120306"}})
    End Sub

    <Fact>
    Public Sub GetObjectGivesTheObjectWithItsExtentOrNothing()
        Dim found = BcmsUtility.getObject(engine.Map, "LAND", "7", 0, 0)
        Assert.Equal("LAND|7|3|3|4", String.Join("|", found.layerName, found.objectID, CInt(found.objectType), found.pts.Length, found.attrs.Length))
        ' The extent leaves out the (-9999999,-9999999) point even though pts keeps it: Left and
        ' Right span X 1 to 3, and Top and Bottom span Y 6 to 2.
        Assert.Equal({1.0, 6.0, 3.0, 2.0}, {found.rect.Left, found.rect.Top, found.rect.Right, found.rect.Bottom})
        ' An unknown id gives Nothing rather than an error.
        Assert.Null(BcmsUtility.getObject(engine.Map, "LAND", "99", 0, 0))
    End Sub

    <Fact>
    Public Sub PointAndAttributeReadsReturnTheObjectsOwn()
        Dim pts = BcmsUtility.getPointArray(parcel, engine.Map)
        Assert.Equal(3.0, CType(pts.GetValue(2), IOPointStruct).X)
        Assert.Equal(3, CType(BcmsUtility.getPointCollection(parcel, engine.Map), ICollection).Count)
        Assert.Equal("guid", CType(BcmsUtility.getAttrArray(parcel, engine.Map).GetValue(0), IOAttrStruct).Name)
        Assert.Equal(4, CType(BcmsUtility.getAttrCollection(parcel, engine.Map), ICollection).Count)
        Assert.Equal("G-1", BcmsUtility.getObjectAttrib(parcel, "GUID", engine.Map))
        ' A lookup that finds no value gives "" rather than Nothing.
        Assert.Equal("", BcmsUtility.getObjectAttrib(parcel, "guid", engine.Map))
    End Sub

    <Fact>
    Public Sub ConvertedObjectKeepsValidAttributesAndReplacesTheOthers()
        Dim vo As MapObjVO = BcmsUtility.convertObjectToMapobjVO(engine.Map, "clerk", "7", "LAND", 0, 0)
        ' Pts joins "x,y" pairs with "|" and leaves out the (-9999999,-9999999) point.
        Assert.Equal((1.0).ToString() & "," & (2.0).ToString() & "|3,6", vo.Pts)
        ' The guid and CR_DATE are kept, the eight-digit UP_DATE becomes "", and OP_USER is
        ' replaced by the user name passed in.
        Assert.Equal("G-1|1120305||clerk", String.Join("|", vo.Objguid, vo.Cr_date, vo.up_date, vo.Op_user))

        Dim other As MapObjVO = BcmsUtility.convertObjectToMapobjVO(engine.Map, "clerk", "8", "LAND", 0, 0)
        Assert.Equal(36, other.Objguid.Length)
        ' Without a guid attribute, each conversion makes a new 36-character guid, so two
        ' conversions differ.
        Assert.NotEqual(other.Objguid, BcmsUtility.convertObjectToMapobjVO(engine.Map, "clerk", "8", "LAND", 0, 0).Objguid)
        ' A missing CR_DATE becomes getNowDate's value, while the seven-digit UP_DATE and the
        ' short OP_USER pass through unchanged.
        Assert.Equal(BcmsUtility.getNowDate() & "|1120306|amy", String.Join("|", other.Cr_date, other.up_date, other.Op_user))
    End Sub

    <Fact>
    Public Sub ArrayToCollectionCopiesItemsAndNothingGivesAnEmptyCollection()
        Dim items = CType(BcmsUtility.arrayToCollection(New Object() {"a", 2}, engine.Map), ICollection)
        Assert.Equal({"a", CObj(2)}, items.Cast(Of Object)())
        Assert.Empty(CType(BcmsUtility.arrayToCollection(Nothing, engine.Map), ICollection))
    End Sub
End Class
