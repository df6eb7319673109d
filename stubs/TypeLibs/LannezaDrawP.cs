// Stand-in for the LannezaDrawP COM type library (JackieDrawP in lanteLix's older code), which
// can't be had here: declarations of just the types, fields and enum members that PrileRel,
// AxPrileRel and lanteLix use.
namespace LannezaDrawP
{
    public struct POINTAPI { public int X; public int Y; }
    public struct DPOINTAPI { public double X; public double Y; }
    public struct RECT { public int Left; public int Top; public int Right; public int Bottom; }
    public struct DoubleRECT { public double Left; public double Top; public double Right; public double Bottom; }
    public struct IOPointStruct { public double X; public double Y; }
    public struct IOAttrStruct { public string Name; public string Value; }
    public struct IOFieldStruct { }
    public struct SearchEntityStruct { public string LayerName; public string ObjectId; public DPOINTAPI RefPoint; }
    public struct OBJ_ENTITY { public string ObjectId; public string LayerName; public DoubleRECT ObjExt; }
    public struct DefSnap { }
    public struct DefTextStyle { }
    public struct DefSymbolStyle { }
    public struct DefLineStyle { }
    public struct DefFillStyle { }
    public struct DefBitmapStyle { }
    public struct DefCompositeDrawType { }
    public struct defClassInfo { }
    public struct LOGFONT { }
    public enum ObjectTypeDefine { ftNull }
    public enum ExpTypeDefine { DefaultType, geAutoCAD_DXF }
    public enum DefEditType { }
    public enum DefPastePosType { }
}
