/*
 * Wraps a COM class so .NET code can call it, and holds no logic or state of its own: every member
 * is an extern stub that the runtime forwards to the COM object. Property accessors read and
 * replace the Composites, Ellipses and Arcs collections and the symbol, line, fill and text style
 * structs. The Query methods return a string, and the Fetch methods and DeleteQueryObject take a
 * string QueryId and write object data back through ref parameters. The Fetch variants differ in
 * whether points and attributes travel as VBA Collection objects or as SAFEARRAYs of records, and
 * in which extra values they return. Counts, totals, index refresh and saving are single calls.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    /// <summary>
    /// ComImport with ClassInterfaceType.None means no class interface is generated; callers reach
    /// these members through the _Layer and Layer interfaces, and creating an instance asks COM for
    /// the class registered under this GUID.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("1045F32E-F907-4A86-AC4C-B9A06AE1DDAD")]
    public class LayerClass : _Layer, Layer
    {
        /// <summary>
        /// The getter and setter for Composites share one DispId, which late-bound callers see as a
        /// single property; SpecialName marks both as accessor methods rather than ordinary ones.
        /// </summary>
        [DispId(0x6803002c), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Composites get_Composites();
        /// <summary>
        /// The setter takes its value by ref with In and Out, so the COM object receives the
        /// interface pointer and may hand a different one back; C# callers must pass a variable,
        /// not an expression.
        /// </summary>
        [DispId(0x6803002c), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Composites([In, Out, MarshalAs(UnmanagedType.Interface)] ref Composites p0);
        /// <summary>
        /// The Ellipses and Arcs pairs below follow the same shared-DispId, by-ref setter pattern.
        /// </summary>
        [DispId(0x6803002b), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Ellipses([In, Out, MarshalAs(UnmanagedType.Interface)] ref Ellipses p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6803002b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Ellipses get_Ellipses();
        [DispId(0x6803002a), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Arcs get_Arcs();
        [DispId(0x6803002a), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Arcs([In, Out, MarshalAs(UnmanagedType.Interface)] ref Arcs p0);
        /// <summary>
        /// Style setters also pass the struct by ref in both directions, so any change the COM side
        /// makes to it is copied back into the caller's variable when the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030022)]
        public virtual extern void set_SymbolStyle([In, Out] ref LannezaDrawP.DefSymbolStyle p0);
        [DispId(0x68030022), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern LannezaDrawP.DefSymbolStyle get_SymbolStyle();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030023)]
        public virtual extern void set_LineStyle([In, Out] ref LannezaDrawP.DefLineStyle p0);
        [DispId(0x68030023), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern LannezaDrawP.DefLineStyle get_LineStyle();
        [DispId(0x68030024), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_FillStyle([In, Out] ref LannezaDrawP.DefFillStyle p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030024)]
        public virtual extern LannezaDrawP.DefFillStyle get_FillStyle();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030025)]
        public virtual extern void set_TextStyle([In, Out] ref LannezaDrawP.DefTextStyle p0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x68030025)]
        public virtual extern LannezaDrawP.DefTextStyle get_TextStyle();
        /// <summary>
        /// Draw takes no arguments and returns nothing, so anything it uses, such as the styles,
        /// must already be held by the COM object.
        /// </summary>
        [DispId(0x6003002d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Draw();
        /// <summary>
        /// Returns Length and Area through ref doubles instead of a bounding box and points. Attrs
        /// is optional; because of IDispatchConstant, an omitted argument defaults to a
        /// DispatchWrapper whose wrapped object is null.
        /// </summary>
        [DispId(0x60030041), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool FetchObjectEx2([In, MarshalAs(UnmanagedType.BStr)] string QueryId, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId, [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In, Out] ref double Length, [In, Out] ref double Area, [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref Collection Attrs);
        /// <summary>
        /// Collection-based fetch: Points and Attrs come back as VBA Collection objects, and
        /// TextString, TextSize and TextRotation fill the last three optional ref parameters, whose
        /// declared defaults are an empty string and 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003e)]
        public virtual extern bool FetchObject([In, MarshalAs(UnmanagedType.BStr)] string QueryId, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId, [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In, Out] ref LannezaDrawP.DoubleRECT boundingBox, [Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface), In, Out] ref Collection Points, [Optional, In, Out, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] ref Collection Attrs, [Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr), In, Out] ref string TextString, [Optional, DefaultParameterValue((double) 0.0), In, Out] ref double TextSize, [DefaultParameterValue((double) 0.0), In, Out, Optional] ref double TextRotation);
        /// <summary>
        /// Same outputs as FetchObject, but Points and Attrs are SAFEARRAYs whose elements are
        /// marshaled as IOPointStruct and IOAttrStruct records, so .NET code gets typed struct
        /// arrays without going through VBA Collection.
        /// </summary>
        [DispId(0x6003003d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool FetchObjectNet([In, MarshalAs(UnmanagedType.BStr)] string QueryId, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId, [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In, Out] ref LannezaDrawP.DoubleRECT boundingBox, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOPointStruct)), In] ref Array Points, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOAttrStruct))] ref Array Attrs, [Optional, In, Out, MarshalAs(UnmanagedType.BStr), DefaultParameterValue("")] ref string TextString, [DefaultParameterValue((double) 0.0), In, Out, Optional] ref double TextSize, [DefaultParameterValue((double) 0.0), Optional, In, Out] ref double TextRotation);
        /// <summary>
        /// Fills AttrFields with a SAFEARRAY of IOFieldStruct records and Count with an int; both
        /// are by-ref, so pass variables whose prior contents may be replaced.
        /// </summary>
        [DispId(0x60030038), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void QueryAllAttrField([Out, In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOFieldStruct))] ref Array AttrFields, [Out, In] ref int Count);
        /// <summary>
        /// This method and the two below each return a BSTR and optionally take a Collection of
        /// attribute fields. The returned string has the same type as the QueryId that the Fetch
        /// methods expect, but the COM object decides how the two relate.
        /// </summary>
        [DispId(0x60030039), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string QueryAllObject([In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface), Out] ref Collection AttrFields);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003a)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string QuerySelectObject([In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface), Out] ref Collection AttrFields);
        /// <summary>
        /// The rectangle is passed by ref in both directions, so the DoubleRECT the caller supplies
        /// may come back modified.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003003b)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string QueryEnvelopeObject([In, Out] ref LannezaDrawP.DoubleRECT boundingBox, [Optional, In, Out, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] ref Collection AttrFields);
        /// <summary>
        /// The Ex variants also return the object's line, fill, text, symbol and bitmap style
        /// structs through by-ref parameters. This Net form returns points and attributes as record
        /// SAFEARRAYs, and its only optional parameter is TextString; it has no text size or
        /// rotation.
        /// </summary>
        [DispId(0x6003003f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool FetchObjectExNet([In, MarshalAs(UnmanagedType.BStr)] string QueryId, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId, [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In, Out] ref LannezaDrawP.DoubleRECT boundingBox, [In, Out] ref LannezaDrawP.DefLineStyle LineStyle, [In, Out] ref LannezaDrawP.DefFillStyle FillStyle, [In, Out] ref LannezaDrawP.DefTextStyle TextStyle, [In, Out] ref LannezaDrawP.DefSymbolStyle SymbolStyle, [In, Out] ref LannezaDrawP.DefBitmapStyle BitmapStyle, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOPointStruct)), Out, In] ref Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOAttrStruct)), Out, In] ref Array Attrs, [In, Out, Optional, MarshalAs(UnmanagedType.BStr)] ref string TextString);
        /// <summary>
        /// Collection-based counterpart of FetchObjectExNet, with the same style outputs and an
        /// optional TextString.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030040)]
        public virtual extern bool FetchObjectEx([In, MarshalAs(UnmanagedType.BStr)] string QueryId, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string ObjectId, [In, Out] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In, Out] ref LannezaDrawP.DoubleRECT boundingBox, [In, Out] ref LannezaDrawP.DefLineStyle LineStyle, [In, Out] ref LannezaDrawP.DefFillStyle FillStyle, [In, Out] ref LannezaDrawP.DefTextStyle TextStyle, [In, Out] ref LannezaDrawP.DefSymbolStyle SymbolStyle, [In, Out] ref LannezaDrawP.DefBitmapStyle BitmapStyle, [IDispatchConstant, Out, In, MarshalAs(UnmanagedType.Interface), Optional] ref Collection Points, [Out, IDispatchConstant, MarshalAs(UnmanagedType.Interface), In, Optional] ref Collection Attrs, [Optional, In, Out, MarshalAs(UnmanagedType.BStr)] ref string TextString);
        /// <summary>
        /// Takes the same kind of string QueryId as the Fetch methods and returns nothing, so the
        /// caller gets no result saying whether the id was known.
        /// </summary>
        [DispId(0x60030044), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeleteQueryObject([In, MarshalAs(UnmanagedType.BStr)] string QueryId);
        /// <summary>
        /// When the argument is omitted, the C# compiler inserts the EmbeddedPicPath default at the
        /// call site; the bool result comes straight from the COM method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030094)]
        public virtual extern bool RefreshIndex([In, MarshalAs(UnmanagedType.BStr)] string EmbeddedPicPath = "");
        /// <summary>
        /// Returns an int rather than a bool; EmbeddedPicture defaults to false when omitted.
        /// </summary>
        [DispId(0x60030099), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SaveToFSH([In, MarshalAs(UnmanagedType.BStr)] string destPath, [In] bool EmbeddedPicture = false);
        /// <summary>
        /// Returns only the count; GetTotalObjectInfo below returns a count together with an area
        /// and a length.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003009b)]
        public virtual extern int GetTotalObjectNumber();
        /// <summary>
        /// Count, area and length are written through ref parameters, so the caller must supply
        /// variables, and whatever the COM side writes replaces their incoming values.
        /// </summary>
        [DispId(0x6003009c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetTotalObjectInfo([In, Out] ref int ObjNum, [In, Out] ref double Area, [In, Out] ref double Length);
        /// <summary>
        /// Selection counterpart of GetTotalObjectInfo, with the same three by-ref outputs.
        /// </summary>
        [DispId(0x6003009d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetSelectedObjectInfo([In, Out] ref int ObjNum, [In, Out] ref double Area, [In, Out] ref double Length);
        /// <summary>
        /// Selection counterpart of GetTotalObjectNumber, returning only the count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003009e)]
        public virtual extern int GetSelectedObjectNumber();
    }
}
