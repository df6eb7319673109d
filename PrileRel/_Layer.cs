/*
 * Declares a hidden COM interface, identified by its GUID, through which managed code calls a
 * layer object implemented outside .NET. ComImport means the runtime supplies no method bodies and
 * forwards every call to the COM object. Style and shape-collection properties appear as get_/set_
 * method pairs that share a DispId. The remaining methods query, fetch, delete, save and count
 * objects. The Query methods return a BSTR, Fetch and DeleteQueryObject take a BSTR QueryId, and
 * results come back through ref parameters filled in place.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PrileRel
{
    /// <summary>
    /// With no InterfaceType attribute, a ComImport interface is treated as dual, so early-bound
    /// calls go through vtable slots in declaration order. Moving, adding or removing any member
    /// shifts every later slot and breaks those calls, even though the DispIds stay the same.
    /// </summary>
    [ComImport, Guid("73C051F6-52FF-4BB6-B061-6FD11E8824B1"),
     TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Layer
    {
        /// <summary>
        /// SpecialName and the DispId shared with set_Composites make this pair a single property
        /// to COM. The getter returns an interface pointer, which the runtime wraps for managed
        /// use.
        /// </summary>
        [SpecialName]
        [DispId(0x6803002C)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Composites get_Composites();
        /// <summary>
        /// The setter takes its value by reference, matching a by-ref property put, so the caller
        /// supplies a variable that the COM side may also write back.
        /// </summary>
        [SpecialName]
        [DispId(0x6803002C)]
        void set_Composites([In, Out, MarshalAs(UnmanagedType.Interface)] ref Composites p0);
        [SpecialName]
        [DispId(0x6803002B)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Ellipses get_Ellipses();
        [SpecialName]
        [DispId(0x6803002B)]
        void set_Ellipses([In, Out, MarshalAs(UnmanagedType.Interface)] ref Ellipses p0);
        [SpecialName]
        [DispId(0x6803002A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Arcs get_Arcs();
        [SpecialName]
        [DispId(0x6803002A)]
        void set_Arcs([In, Out, MarshalAs(UnmanagedType.Interface)] ref Arcs p0);
        /// <summary>
        /// Here each style setter is declared before its getter, the reverse of the collection
        /// properties above. This order is part of the vtable layout and must be kept.
        /// </summary>
        [SpecialName]
        [DispId(0x68030025)]
        void set_TextStyle([In, Out] ref LannezaDrawP.DefTextStyle p0);
        [SpecialName]
        [DispId(0x68030025)]
        LannezaDrawP.DefTextStyle get_TextStyle();
        [SpecialName]
        [DispId(0x68030024)]
        void set_FillStyle([In, Out] ref LannezaDrawP.DefFillStyle p0);
        [SpecialName]
        [DispId(0x68030024)]
        LannezaDrawP.DefFillStyle get_FillStyle();
        [SpecialName]
        [DispId(0x68030023)]
        void set_LineStyle([In, Out] ref LannezaDrawP.DefLineStyle p0);
        [SpecialName]
        [DispId(0x68030023)]
        LannezaDrawP.DefLineStyle get_LineStyle();
        [SpecialName]
        [DispId(0x68030022)]
        void set_SymbolStyle([In, Out] ref LannezaDrawP.DefSymbolStyle p0);
        [SpecialName]
        [DispId(0x68030022)]
        LannezaDrawP.DefSymbolStyle get_SymbolStyle();

        [DispId(0x6003002D)]
        void Draw();

        /// <summary>
        /// AttrFields is marshalled as a SAFEARRAY of VT_RECORD elements typed as IOFieldStruct.
        /// Count is also passed in both directions, so both are read back after the call.
        /// </summary>
        [DispId(0x60030038)]
        void QueryAllAttrField([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.IOFieldStruct))] ref Array AttrFields, [In, Out] ref int Count);

        /// <summary>
        /// When the optional Collection is omitted, IDispatchConstant makes the default a null
        /// IDispatch rather than a missing value.
        /// </summary>
        [DispId(0x60030039)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string QueryAllObject([In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection AttrFields);

        [DispId(0x6003003A)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string QuerySelectObject([In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection AttrFields);

        [DispId(0x6003003B)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string QueryEnvelopeObject([In, Out] ref LannezaDrawP.DoubleRECT boundingBox, [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection AttrFields);

        /// <summary>
        /// This variant returns Points and Attrs as SAFEARRAYs of IOPointStruct and IOAttrStruct
        /// records rather than Collections. The three trailing text values default to an empty
        /// string and zero when omitted.
        /// </summary>
        [DispId(0x6003003D)]
        bool FetchObjectNet([In, MarshalAs(UnmanagedType.BStr)] string QueryId,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId,
            [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType,
            [In, Out] ref LannezaDrawP.DoubleRECT boundingBox,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.IOPointStruct))] ref Array Points,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.IOAttrStruct))] ref Array Attrs,
            [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string TextString,
            [In, Out, Optional, DefaultParameterValue(0d)] ref double TextSize,
            [In, Out, Optional, DefaultParameterValue(0d)] ref double TextRotation);

        /// <summary>
        /// Same parameters as FetchObjectNet, except that Points and Attrs are optional VBA
        /// Collections that default to a null IDispatch.
        /// </summary>
        [DispId(0x6003003E)]
        bool FetchObject([In, MarshalAs(UnmanagedType.BStr)] string QueryId,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId,
            [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType,
            [In, Out] ref LannezaDrawP.DoubleRECT boundingBox,
            [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection Points,
            [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection Attrs,
            [In, Out, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] ref string TextString,
            [In, Out, Optional, DefaultParameterValue(0d)] ref double TextSize,
            [In, Out, Optional, DefaultParameterValue(0d)] ref double TextRotation);

        /// <summary>
        /// Adds by-ref line, fill, text, symbol and bitmap style structs to the array-based fetch.
        /// It has no size or rotation parameters, and its TextString is Optional without a
        /// DefaultParameterValue.
        /// </summary>
        [DispId(0x6003003F)]
        bool FetchObjectExNet([In, MarshalAs(UnmanagedType.BStr)] string QueryId,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId,
            [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType,
            [In, Out] ref LannezaDrawP.DoubleRECT boundingBox,
            [In, Out] ref LannezaDrawP.DefLineStyle LineStyle,
            [In, Out] ref LannezaDrawP.DefFillStyle FillStyle,
            [In, Out] ref LannezaDrawP.DefTextStyle TextStyle,
            [In, Out] ref LannezaDrawP.DefSymbolStyle SymbolStyle,
            [In, Out] ref LannezaDrawP.DefBitmapStyle BitmapStyle,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.IOPointStruct))] ref Array Points,
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.IOAttrStruct))] ref Array Attrs,
            [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string TextString);

        /// <summary>
        /// Collection-based counterpart of FetchObjectExNet, taking the same style structs by
        /// reference.
        /// </summary>
        [DispId(0x60030040)]
        bool FetchObjectEx([In, MarshalAs(UnmanagedType.BStr)] string QueryId,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId,
            [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType,
            [In, Out] ref LannezaDrawP.DoubleRECT boundingBox,
            [In, Out] ref LannezaDrawP.DefLineStyle LineStyle,
            [In, Out] ref LannezaDrawP.DefFillStyle FillStyle,
            [In, Out] ref LannezaDrawP.DefTextStyle TextStyle,
            [In, Out] ref LannezaDrawP.DefSymbolStyle SymbolStyle,
            [In, Out] ref LannezaDrawP.DefBitmapStyle BitmapStyle,
            [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection Points,
            [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection Attrs,
            [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string TextString);

        /// <summary>
        /// Returns Length and Area through ref doubles in place of geometry or styles, with
        /// attributes in an optional Collection.
        /// </summary>
        [DispId(0x60030041)]
        bool FetchObjectEx2([In, MarshalAs(UnmanagedType.BStr)] string QueryId,
            [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId,
            [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType,
            [In, Out] ref double Length,
            [In, Out] ref double Area,
            [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref VBA.Collection Attrs);

        [DispId(0x60030044)]
        void DeleteQueryObject([In, MarshalAs(UnmanagedType.BStr)] string QueryId);

        /// <summary>
        /// EmbeddedPicPath has a C# default of an empty string, so callers may omit it.
        /// </summary>
        [DispId(0x60030094)]
        bool RefreshIndex([In, MarshalAs(UnmanagedType.BStr)] string EmbeddedPicPath = "");

        /// <summary>
        /// Returns an int from the COM side. EmbeddedPicture defaults to false when omitted.
        /// </summary>
        [DispId(0x60030099)]
        int SaveToFSH([In, MarshalAs(UnmanagedType.BStr)] string destPath, [In] bool EmbeddedPicture = false);

        [DispId(0x6003009B)]
        int GetTotalObjectNumber();

        /// <summary>
        /// All three outputs are ref parameters, so the results are written back into the caller's
        /// variables rather than returned.
        /// </summary>
        [DispId(0x6003009C)]
        void GetTotalObjectInfo([In, Out] ref int ObjNum, [In, Out] ref double Area, [In, Out] ref double Length);

        /// <summary>
        /// Fills the same three outputs as GetTotalObjectInfo, through ref parameters in the same
        /// order.
        /// </summary>
        [DispId(0x6003009D)]
        void GetSelectedObjectInfo([In, Out] ref int ObjNum, [In, Out] ref double Area, [In, Out] ref double Length);

        [DispId(0x6003009E)]
        int GetSelectedObjectNumber();
    }
}
