' Shared helpers for a map-editing program: they build date and version strings, split backslash
' paths, and read map entities through the map's IOGateway. Entity lookups go through GetObjectNet
' with a SearchEntityStruct giving layer name, object ID and a reference point. getObject turns
' the fetched points and attributes into a MajorObject, and convertObjectToMapobjVO turns them
' into a MapObjVO. Both getRectByPts and convertObjectToMapobjVO skip points whose X and Y both
' equal -9999999. The class also holds the enums for toolbar buttons, query types, user modes and
' file types.
Imports LannezaDrawP
Imports System.Text
Imports PrileRel
Imports System.Windows.Forms
Imports System.Collections.Generic
Public Class BcmsUtility

    ''' <summary>
    ''' Builds a seven-character date: the year minus 1911 padded to three digits, then the
    ''' two-digit month and day. convertObjectToMapobjVO relies on this length when it checks stored
    ''' dates.
    ''' </summary>
    Public Shared Function getNowDate() As String
        Dim yy As String = (Now.Year - 1911).ToString.PadLeft(3, "0")
        Dim mm As String = (Now.Month).ToString.PadLeft(2, "0")
        Dim dd As String = CStr(Now.Day).PadLeft(2, "0")
        Return yy & mm & dd
    End Function

    ''' <summary>
    ''' Appends a version label taken from the application resources to the given title.
    ''' </summary>
    Public Shared Function setFormTitle(ByVal src As String) As String
        Return src & "--程式版本：" & My.Resources.APP_VER
    End Function


    ''' <summary>
    ''' Returns the bounding rectangle of the points. Left and Bottom are the smallest X and Y;
    ''' Right and Top are the largest. An array with no point left in returns a default DoubleRECT.
    ''' </summary>
    Public Shared Function getRectByPts(ByRef pts() As IOPointStruct) As DoubleRECT
        Dim pList As List(Of IOPointStruct) = New List(Of IOPointStruct)
        Dim Xs() As Double
        Dim YS() As Double
        Dim cnt As Integer = 0
        For Each pt As IOPointStruct In pts
            ' A point with both coordinates at -9999999 is a placeholder, not a vertex, so it is
            ' left out of the bounds.
            If pt.X = -9999999 And pt.Y = -9999999 Then
            Else
                pList.Add(pt)
            End If
        Next
        ' With no point kept, Count - 1 is -1, so both arrays are empty; the Count check below
        ' then skips indexing them.
        ReDim Xs(pList.Count - 1)
        ReDim YS(pList.Count - 1)
        cnt = 0
        For Each pt As IOPointStruct In pList
            Xs(cnt) = pt.X
            YS(cnt) = pt.Y
            cnt += 1
        Next
        ' X and Y are sorted separately, so the corners need not come from the same point.
        Array.Sort(Xs)
        Array.Sort(YS)
        Dim rect As DoubleRECT = New DoubleRECT
        If pList.Count <> 0 Then
            rect.Left = Xs(0)
            rect.Right = Xs(UBound(Xs))
            rect.Bottom = YS(0)
            rect.Top = YS(UBound(YS))
        End If
        Return rect
    End Function

    ''' <summary>
    ''' Expects "layer,objectId,x,y"; fewer than four comma fields throws, and X and Y are converted
    ''' from text implicitly.
    ''' </summary>
    Public Shared Function StringToSearchEntityStruct(ByVal src As String) As SearchEntityStruct
        Dim se As SearchEntityStruct = New SearchEntityStruct
        Dim mss = src.Split(",")
        se.LayerName = mss(0)
        se.ObjectId = mss(1)
        se.RefPoint.X = mss(2)
        se.RefPoint.Y = mss(3)
        Return se
    End Function
    ''' <summary>
    ''' Returns the value of the first attribute whose upper-cased name equals name exactly, so name
    ''' must be given in upper case. A Nothing array, no match, or a Nothing value all give "".
    ''' </summary>
    Public Shared Function getAttrByName(ByVal attrs() As IOAttrStruct, ByVal name As String) As String
        Dim tstr As String = ""
        If attrs Is Nothing Then

        Else
            For Each attr As IOAttrStruct In attrs
                If attr.Name.ToUpper.Equals(name) Then
                    Try
                        If attr.Value Is Nothing Then
                            tstr = ""
                        Else
                            tstr = attr.Value
                        End If
                    Catch ex As Exception
                        tstr = ""
                    End Try
                    Exit For
                End If
            Next
        End If
        Return tstr
    End Function
    ''' <summary>
    ''' Returns the first non-empty path segment whose part before "_" ends in 鄉, 鎮, 市 or 區. For
    ''' example, "D:\maps\X區_01\f" gives "X區". When pas is "C10", the loop exits at once and "" is
    ''' returned.
    ''' </summary>
    Public Shared Function getZondescByPath(ByVal src As String, ByVal pas As String)
        Dim zone As String = ""
        Dim strs() As String = src.Split("\")
        For Each mystr As String In strs
            If pas.Equals("C10") Then '桃園市
                Exit For
            Else
                If mystr.Length = 0 Then

                Else
                    mystr = mystr.Split("_")(0)
                    If mystr.Substring(mystr.Length - 1).Equals("鄉") Or mystr.Substring(mystr.Length - 1).Equals("鎮") Or mystr.Substring(mystr.Length - 1).Equals("市") Or mystr.Substring(mystr.Length - 1).Equals("區") Then

                        zone = mystr
                        Exit For
                    Else

                    End If

                End If

            End If
        Next
        Return zone
    End Function

    ''' <summary>
    ''' Takes the last backslash segment up to its first "_", so "a\b\Sec_12" gives "Sec". A string
    ''' with no backslash gives "".
    ''' </summary>
    Public Shared Function getSecdescByDir(ByVal src As String)
        Dim tstr As String = ""
        Dim strs() As String = src.Split("\")
        If strs.Length > 1 Then
            tstr = strs(strs.Length - 1)
            tstr = tstr.Split("_")(0)
        End If
        Return tstr
    End Function

    ''' <summary>
    ''' Each nonzero member is a distinct power of two (1, 2, 4, … 2097152), so values can be OR-ed
    ''' together without overlap.
    ''' </summary>
    Public Enum MajorMapToolButton
        tbNone = 0
        tbNoselect = 1
        tbSelectArea = 2
        tbSelectLine = 2 * 2
        tbSelectPolygon = 4 * 2
        tbSelectCircle = 8 * 2
        tbSelectSide = 16 * 2
        tbSp1 = 32 * 2
        tbZoomIn = 64 * 2
        tbZoomOut = 128 * 2
        tbFit = 256 * 2
        tbMoveWin = 512 * 2
        tbGoto = 1024 * 2
        tbGotoNext = 2048 * 2
        tbSp2 = 4096 * 2
        tbObjectEdit = 8192 * 2
        tbDistance = 16384 * 2
        tbArea = 32768 * 2
        tbSp3 = 65536 * 2
        tbPan = 131072 * 2
        tbInfo = 262144 * 2
        tbSnap = 524288 * 2
        tbOrtho = 1048576 * 2
    End Enum
    Public Enum MajorToolbarAlign
        alNone = 0
        alH = 1
        alV = 2
    End Enum

    Public Enum ApType
        apPas
        apCuntory
    End Enum

    Public Enum MajorLayerLegend
        llPoint
        llPolyline
        llPolygon
        llSymbol
    End Enum
    Public Enum LayerCode
        lcland
        lcAddress
        lcBuild
        lcBuildLine
    End Enum
    ''' <summary>
    ''' ExtractFilePath ends in a backslash whenever src has one, and that backslash is dropped
    ''' here: "C:\a\b.txt" gives "C:\a". src needs at least one backslash, or Remove gets index -1.
    ''' </summary>
    Public Shared Function ExtractFileDir(ByVal src As String) As String
        Dim path As String = ""
        path = ExtractFilePath(src)
        path = path.Remove(path.Length - 1, 1)
        Return path
    End Function
    ''' <summary>
    ''' Rejoins every segment but the last, each followed by "\": "C:\a\b.txt" gives "C:\a\", and a
    ''' name without a backslash gives "".
    ''' </summary>
    Public Shared Function ExtractFilePath(ByVal src As String) As String
        Dim strs() As String = src.Split("\")
        Dim tstr As New StringBuilder("")
        Dim i As Integer = 0
        For i = 0 To strs.Length - 2
            tstr.Append(strs(i) & "\")
        Next
        Return tstr.ToString
    End Function
    ''' <summary>
    ''' Returns the text after the last backslash, or the whole string if there is none.
    ''' </summary>
    Public Shared Function ExtractFileName(ByVal src As String) As String
        Dim strs() As String = src.Split("\")
        Return strs(strs.Length - 1)
    End Function


    ''' <summary>
    ''' The collection comes from the map gateway and items are added late-bound; a Nothing array
    ''' yields an empty collection.
    ''' </summary>
    Public Shared Function arrayToCollection(ByVal src As Array, ByRef pMap As Map) As Object

        Dim myCOl As Object = pMap.IOGateway.CreateMapCollection
        Dim myobj As Object
        If src Is Nothing Then

        Else
            For Each myobj In src
                myCOl.add(myobj)
            Next
        End If
        Return myCOl
    End Function

    Public Enum MajorMapQueryType
        qtInside = 0
        qrCross = 1
        qtIsideOrCross = 2
        qtOutsideOrCross = 3
        qtOutside = 4
    End Enum


    Public Enum UserMode As Integer
        umNonal = 0
        umDigiMode = 1
        umCopyLand = 2
        umAddLicdesc = 3
        umDrawPark = 4
        umDxfImport = 5
        umDxfReader = 6
        umBcmsmemo = 7
        umDeleteLIC = 8
        umGetLand = 9
        umGridDraw = 10
        umCopyLandWithJPG = 11
        umRotate = 12
    End Enum

    Public Enum FileType
        ftJPG
        ftDWG
        ftTAB
        ftSHP
        ftCOA
        ftFSH
    End Enum


    Public Structure GeoIOPointStruct
        Dim X As Double
        Dim Y As Double
        Dim Z As Double
        Dim Angle As Double
        Dim Memo As String
    End Structure

    ''' <summary>
    ''' The reference point is the top-left corner (Left, Top) of the entity's extent.
    ''' </summary>
    Public Shared Function objectToSearchEntityStruct(ByVal obj As OBJ_ENTITY) As SearchEntityStruct
        Dim se As SearchEntityStruct = New SearchEntityStruct
        se.ObjectId = obj.ObjectId
        se.LayerName = obj.LayerName
        se.RefPoint.X = obj.ObjExt.Left
        se.RefPoint.Y = obj.ObjExt.Top
        Return se
    End Function
    Public Shared Function objectToDoubleRect(ByVal obj As OBJ_ENTITY) As DoubleRECT
        Dim drect As DoubleRECT = New DoubleRECT
        drect.Left = obj.ObjExt.Left
        drect.Top = obj.ObjExt.Top
        drect.Right = obj.ObjExt.Right
        drect.Bottom = obj.ObjExt.Bottom
        Return drect
    End Function
    ''' <summary>
    ''' Runs the full GetObjectNet lookup but returns only the points; the attributes, text and size
    ''' outputs are discarded.
    ''' </summary>
    Public Shared Function getPointArray(ByVal obj As OBJ_ENTITY, ByRef pMap As Map) As Array
        Dim pts() As IOPointStruct = {}
        Dim pts2() As IOAttrStruct = {}
        Dim se As SearchEntityStruct = objectToSearchEntityStruct(obj)
        Dim objType As ObjectTypeDefine = ObjectTypeDefine.ftNull
        Dim tstr As String = ""
        Dim theigth, twidth As Double

        pMap.IOGateway.GetObjectNet(se, objType, pts, pts2, tstr, theigth, twidth)
        Return pts
    End Function
    Public Shared Function getPointCollection(ByVal obj As OBJ_ENTITY, ByRef pMap As Map) As Object
        Dim ptC As Object = pMap.IOGateway.CreateMapCollection
        For Each item As Object In getPointArray(obj, pMap)
            Dim pt As IOPointStruct = item
            ptC.add(pt)
        Next
        Return ptC
    End Function


    ''' <summary>
    ''' Each call runs a full GetObjectNet lookup, and the attribute name must be upper case to
    ''' match.
    ''' </summary>
    Public Shared Function getObjectAttrib(ByVal obj As OBJ_ENTITY, ByVal attr As String, ByRef pMap As Map) As String
        Return getAttrByName(getAttrArray(obj, pMap), attr)
    End Function

    ''' <summary>
    ''' The same lookup as getPointArray, here keeping only the attribute array, which is the fourth
    ''' argument.
    ''' </summary>
    Public Shared Function getAttrArray(ByVal obj As OBJ_ENTITY, ByRef pMap As Map) As Array
        Dim pts() As IOAttrStruct = {}
        Dim pts2() As IOPointStruct = {}
        Dim se As SearchEntityStruct = objectToSearchEntityStruct(obj)
        Dim objType As ObjectTypeDefine = ObjectTypeDefine.ftNull
        Dim tstr As String = ""
        Dim theigth, twidth As Double

        pMap.IOGateway.GetObjectNet(se, objType, pts2, pts, tstr, theigth, twidth)
        Return pts
    End Function
    Public Shared Function getAttrCollection(ByVal obj As OBJ_ENTITY, ByRef pMap As Map) As Object
        Dim ptC As Object = pMap.IOGateway.CreateMapCollection
        For Each item As Object In getAttrArray(obj, pMap)
            Dim pt As IOAttrStruct = item
            ptC.add(pt)
        Next
        Return ptC
    End Function


    ''' <summary>
    ''' Linear scan, case-sensitive, true only when some entry has both this key and this value.
    ''' </summary>
    Shared Function inDictionary(ByVal key As String, ByVal value As String, ByVal dest As Dictionary(Of String, String)) As Boolean
        Dim tbool As Boolean = False
        For Each pair As KeyValuePair(Of String, String) In dest
            If pair.Key.Equals(key) And pair.Value.Equals(value) Then
                tbool = True
                Exit For
            End If
        Next
        Return tbool
    End Function


    ''' <summary>
    ''' Exact, case-sensitive match against each string in the list.
    ''' </summary>
    Shared Function inList(ByVal value As String, ByVal dest As List(Of String)) As Boolean
        Dim tbool As Boolean = False
        For Each str As String In dest
            If str.Equals(value) Then
                tbool = True
                Exit For
            End If
        Next
        Return tbool
    End Function

    ''' <summary>
    ''' Scans every item with no early exit; the result is true if any item equals src.
    ''' </summary>
    Shared Function inList(ByVal src As String, ByVal lists As ComboBox) As Boolean
        Dim tbool As Boolean = False
        For Each mystr As String In lists.Items

            If mystr.Equals(src) Then tbool = True

        Next
        Return tbool
    End Function

    ''' <summary>
    ''' Fetches the entity by layer, ID and reference point, then fills a MapObjVO. Missing or
    ''' over-long stored fields fall back to defaults.
    ''' </summary>
    Shared Function convertObjectToMapobjVO(ByRef srcmap As Map, ByVal op_user As String, ByVal oid As String, ByVal layerName As String, ByVal x As Double, ByVal y As Double)
        Dim se As SearchEntityStruct = New SearchEntityStruct
        Dim pts() As IOPointStruct = {}
        Dim attrs() As IOAttrStruct = {}
        Dim type As ObjectTypeDefine = ObjectTypeDefine.ftNull
        Dim tstr As String = ""
        Dim t1, t2 As Double
        Dim mstr As StringBuilder
        Dim attrstr As StringBuilder

        Dim covo As MapObjVO = New MapObjVO
        covo.Objectid = oid
        covo.Layername = layerName
        se.LayerName = layerName
        se.ObjectId = oid
        se.RefPoint.X = x
        se.RefPoint.Y = y
        srcmap.IOGateway.GetObjectNet(se, type, pts, attrs, tstr, t1, t2)
        '取得物件資料網內 objectid, attribute, objecttype, rect
        mstr = New StringBuilder
        attrstr = New StringBuilder
        For Each pt As IOPointStruct In pts
            ' Same placeholder value as in getRectByPts; the remaining points are written as "x,y"
            ' pairs joined by "|".
            If pt.X = -9.999999E+06 And pt.Y = -9.999999E+06 Then
            Else
                If mstr.Length > 0 Then mstr.Append("|")
                mstr.Append(pt.X.ToString & "," & pt.Y.ToString)

            End If

        Next
        covo.pts = mstr.ToString


        covo.Objguid = getAttrByName(attrs, "GUID")
        ' An entity with no GUID attribute gets a freshly generated one, so Objguid is never
        ' empty.
        If covo.Objguid.Length = 0 Then
            covo.Objguid = Guid.NewGuid().ToString
        End If
        covo.Cr_date = getAttrByName(attrs, "CR_DATE")
        ' A stored date longer than seven characters does not fit the getNowDate format, so
        ' today's date replaces it.
        If covo.Cr_date.Length = 0 Or covo.Cr_date.Length > 7 Then
            covo.Cr_date = getNowDate()
        End If
        covo.up_date = getAttrByName(attrs, "UP_DATE")
        If covo.up_date.Length = 0 Or covo.up_date.Length > 7 Then
            covo.up_date = ""
        End If

        covo.Op_user = getAttrByName(attrs, "OP_USER")
        ' The stored user is kept only if it has 1 to 10 characters; otherwise the caller's
        ' op_user is used.
        If covo.Op_user.Length = 0 Or covo.Op_user.Length > 10 Then
            covo.Op_user = op_user
        End If
        covo.Attrs = attrstr.ToString
        Return covo
    End Function


    ''' <summary>
    ''' Packs the arguments into a SearchEntityStruct and delegates to the other overload; Nothing
    ''' means not found.
    ''' </summary>
    Public Shared Function getObject(ByRef srcMap As Map, ByVal layerName As String, ByVal objectid As String, ByVal x As Double, ByVal y As Double) As MajorObject

        Dim mjobj As MajorObject
        Dim se As SearchEntityStruct = New SearchEntityStruct
        se.ObjectId = objectid
        se.LayerName = layerName
        se.RefPoint.X = x
        se.RefPoint.Y = y
        mjobj = getObject(srcMap, se)

        Return mjobj
    End Function


    Public Shared Function getObject(ByRef srcMap As Map, ByVal se As LannezaDrawP.SearchEntityStruct) As MajorObject
        ' Pumps window messages until the map's OnProgress flag clears, so the lookup runs only
        ' after the map has finished.
        While srcMap.OnProgress
            Application.DoEvents()
        End While
        Dim bb As Boolean = False
        Dim selm As LannezaDrawP.SearchEntityStruct = se
        Dim objectType As LannezaDrawP.ObjectTypeDefine
        Dim objectID As String
        Dim mjobj As MajorObject = New MajorObject
        Dim pts() As LannezaDrawP.IOPointStruct = {}
        Dim attrs() As LannezaDrawP.IOAttrStruct = {}
        objectType = LannezaDrawP.ObjectTypeDefine.ftNull
        bb = srcMap.IOGateway.GetObjectNet(selm, objectType, pts, attrs, objectID, Nothing, Nothing)
        ' On success, ID and layer come from selm, not from the objectID output, and the bounds
        ' are computed from the fetched points.
        If bb Then

            mjobj.objectID = selm.ObjectId
            mjobj.layerName = selm.LayerName
            mjobj.objectType = objectType
            mjobj.pts = pts
            mjobj.attrs = attrs
            mjobj.rect = getRectByPts(pts)


        Else
            mjobj = Nothing
        End If

        Return mjobj

    End Function


    ''' <summary>
    ''' Slices key as three characters of year, one of kind, then two number parts. For "IA0" or
    ''' "IK0", these take 7 and 2 characters, so the key needs 13; otherwise 5 and 2, so it needs
    ''' 11. For example, "112A1234501" gives yy "112", kind "A", no1 "12345", no2 "01".
    ''' </summary>
    Public Shared Sub getLicenseVOFromKey(ByVal key As String, ByVal pas As String, ByRef vo As LicVO)
        vo.Index_key = key
        vo.Lic_yy = key.Substring(0, 3)
        vo.Lic_kind = key.Substring(3, 1)
        If pas.Equals("IA0") Or pas.Equals("IK0") Then
            vo.Lic_no1 = key.Substring(4, 7)
            vo.Lic_no2 = key.Substring(11, 2)
        Else
            vo.Lic_no1 = key.Substring(4, 5)
            vo.Lic_no2 = key.Substring(9, 2)
        End If


    End Sub
    ''' <summary>
    ''' Divides by 3780, so a zoom of 7560 gives 2.
    ''' </summary>
    Public Shared Function getRealZoom(ByVal zoom As Double) As Double
        Return (zoom / 3780)
    End Function
End Class


''' <summary>
''' Adds no members to Exception; only its type tells it apart when caught.
''' </summary>
Public Class EAbort
    Inherits System.Exception
End Class


''' <summary>
''' Also adds no members to Exception.
''' </summary>
Public Class EInvalidFileType
    Inherits System.Exception
End Class
