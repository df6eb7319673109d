/*
 * Declares a COM interface that the .NET runtime binds, by its GUID, to an unmanaged object
 * exposing drawing, layer, theme, export and geometry operations. Calls pass through the runtime's
 * COM marshaler: strings travel as BSTRs, collections as VBA.Collection interface pointers and
 * struct arguments by reference. The "Net" variants of the object readers use SAFEARRAYs of
 * records instead of collections. The interface has no managed implementation, so an instance can
 * only come from a COM object cast to it. Many methods take ref in/out arguments, so the unmanaged
 * side can write values back into the caller's variables.
 */
namespace PrileRel {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this GUID makes the runtime query the COM object for this interface ID.
    /// Because the interface is dual, members are reached through the vtable in declaration order:
    /// reordering, inserting or removing a member shifts every later slot, and calls would then
    /// land on the wrong native method. The DispIds serve late-bound IDispatch calls and must stay
    /// as declared.
    /// </summary>
    [ComImport()]
    [GuidAttribute("CC57DF15-0834-40C6-B7CC-66E119F6D453")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface _IOGateway {
        
        /// <summary>
        /// Returns a VARIANT converted to object, so the caller gets whatever boxed value or COM
        /// object the unmanaged side placed in it and must cast it. No member here sets
        /// PreserveSig, so a failing HRESULT is raised as an exception rather than returned.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(1610809345)]
        object CreateMapCollection();

        /// <summary>
        /// Points and LayerName go in only. ObjectType and the ObjectIds, Areas and Lengths
        /// collections are passed by reference in both directions, so the callee may replace them
        /// and the caller sees the new references after the call. The bool result is marshaled as a
        /// COM VARIANT_BOOL by default.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809346)]
        bool DoIntersect([In()] [Out()] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [MarshalAs(UnmanagedType.Interface)] VBA.Collection Points, [In()] [MarshalAs(UnmanagedType.BStr)] string LayerName, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection ObjectIds, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Areas, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Lengths);

        /// <summary>
        /// InsFiles is passed by reference. ExpType and ExpPath are optional ref parameters, so a
        /// C# caller may leave them out and the marshaler then sends DefaultType and an empty
        /// string.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809347)]
        bool InsertExport([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection InsFiles, [In()] [Out()] [Optional()] [DefaultParameterValue(LannezaDrawP.ExpTypeDefine.DefaultType)] ref LannezaDrawP.ExpTypeDefine ExpType, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string ExpPath);

        /// <summary>
        /// Same optional ExpType and ExpPath defaults as InsertExport, without a file collection.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809348)]
        bool Export([In()] [Out()] [Optional()] [DefaultParameterValue(LannezaDrawP.ExpTypeDefine.DefaultType)] ref LannezaDrawP.ExpTypeDefine ExpType, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string ExpPath);

        /// <summary>
        /// Adds a by-reference layer string ahead of the same optional export type and path. That
        /// string is not optional, so every call must supply it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809349)]
        bool ExportEx([In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string strLayer, [In()] [Out()] [Optional()] [DefaultParameterValue(LannezaDrawP.ExpTypeDefine.DefaultType)] ref LannezaDrawP.ExpTypeDefine ExpType, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string ExpPath);

        /// <summary>
        /// MDBFile is input only. LayerNames is optional and flagged as an IDispatch constant, so
        /// it may be omitted; when it is supplied, the callee may hand back a different collection
        /// through the reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809350)]
        bool ExportAttribute([In()] [MarshalAs(UnmanagedType.BStr)] string MDBFile, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection LayerNames);

        /// <summary>
        /// Takes no arguments and returns nothing, so a failure shows only as an exception.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809353)]
        void Reset();

        /// <summary>
        /// Only LayerName is required; the other twelve parameters are optional ref values. When
        /// omitted, Fields is left out, bShow is true, the seven integer style values and both
        /// doubles are -1, and BeforeLayer is empty. A caller can therefore pass one style value
        /// and let the rest default. Because they are ref, the callee may write back into any of
        /// them the caller passed.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        bool CreateLayer([In()] [MarshalAs(UnmanagedType.BStr)] string LayerName, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Fields, [In()] [Out()] [Optional()] [DefaultParameterValue(true)] ref bool bShow, [In()] [Out()] [Optional()] [DefaultParameterValue(-1)] ref int LineColor, [In()] [Out()] [Optional()] [DefaultParameterValue(-1)] ref int LineWidth, [In()] [Out()] [Optional()] [DefaultParameterValue(-1)] ref int LinePattern, [In()] [Out()] [Optional()] [DefaultParameterValue(-1)] ref int InsideFrame, [In()] [Out()] [Optional()] [DefaultParameterValue(-1)] ref int FillColor, [In()] [Out()] [Optional()] [DefaultParameterValue(-1)] ref int FillPattern, [In()] [Out()] [Optional()] [DefaultParameterValue(-1)] ref int FillBackground, [In()] [Out()] [Optional()] [DefaultParameterValue(-1d)] ref double FactorFrom, [In()] [Out()] [Optional()] [DefaultParameterValue(-1d)] ref double FactorTo, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string BeforeLayer);

        /// <summary>
        /// Takes the name by value as a BSTR and reports the outcome as a bool.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        bool DeleteLayer([In()] [MarshalAs(UnmanagedType.BStr)] string LayerName);

        /// <summary>
        /// Unlike most members, the optional values here are C# default parameters on by-value
        /// strings. RefThemeName defaults to the literal shown and BeforeTheme to an empty string,
        /// and the compiler fills them in at the call site.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809358)]
        bool CreateTheme([In()] [MarshalAs(UnmanagedType.BStr)] string ThemeName, [In()] [MarshalAs(UnmanagedType.BStr)] string RefThemeName = "目前視域", [In()] [MarshalAs(UnmanagedType.BStr)] string BeforeTheme = "");

        /// <summary>
        /// Takes a single by-value theme name, mirroring DeleteLayer.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809359)]
        bool DeleteTheme([In()] [MarshalAs(UnmanagedType.BStr)] string ThemeName);

        /// <summary>
        /// LeftTopPoint and ClassInfo are structs passed by reference in both directions, so
        /// changes made by the callee are copied back into the caller's variables. The scale factor
        /// and flags are by value, and ApplyCurrentLayerSetting defaults to false.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809360)]
        bool UpdateTheme([In()] [MarshalAs(UnmanagedType.BStr)] string ThemeName, [In()] [MarshalAs(UnmanagedType.BStr)] string NewThemeName, [In()] [Out()] ref LannezaDrawP.DPOINTAPI LeftTopPoint, [In()] double ScaleFactor, [In()] bool DefaultTheme, [In()] bool SupportClass, [In()] [Out()] ref LannezaDrawP.defClassInfo ClassInfo, [In()] bool ApplyCurrentLayerSetting = false);

        /// <summary>
        /// Points is passed in only, while Attrs is by reference. The optional text string, size,
        /// rotation and ToSpatialIndex default to empty, 0, 0 and true. The result comes back as a
        /// BSTR string.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809361)]
        string InsertObject([In()] LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [MarshalAs(UnmanagedType.Interface)] VBA.Collection Points, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Attrs, [In()] [MarshalAs(UnmanagedType.BStr)] string LayerName, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string TextString, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextSize, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextRotation, [In()] [Out()] [Optional()] [DefaultParameterValue(true)] ref bool ToSpatialIndex);

        /// <summary>
        /// Differs from InsertObject by taking TextString by value and five style structs by
        /// reference in place of text size and rotation. Only ToSpatialIndex is optional,
        /// defaulting to true.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809362)]
        string InsertObjectEx([In()] LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [MarshalAs(UnmanagedType.Interface)] VBA.Collection Points, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Attrs, [In()] [MarshalAs(UnmanagedType.BStr)] string LayerName, [In()] [MarshalAs(UnmanagedType.BStr)] string TextString, [In()] [Out()] ref LannezaDrawP.DefLineStyle LineStyle, [In()] [Out()] ref LannezaDrawP.DefFillStyle FillStyle, [In()] [Out()] ref LannezaDrawP.DefTextStyle TextStyle, [In()] [Out()] ref LannezaDrawP.DefSymbolStyle SymbolStyle, [In()] [Out()] ref LannezaDrawP.DefBitmapStyle BitmapStyle, [In()] [Out()] [Optional()] [DefaultParameterValue(true)] ref bool ToSpatialIndex);

        /// <summary>
        /// Names an existing object by ObjectId and takes the same style structs as InsertObjectEx.
        /// Here Points is also by reference, and there is no spatial index flag.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809363)]
        string UpdateObjectEx([In()] [MarshalAs(UnmanagedType.BStr)] string ObjectId, [In()] LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Points, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Attrs, [In()] [MarshalAs(UnmanagedType.BStr)] string LayerName, [In()] [MarshalAs(UnmanagedType.BStr)] string TextString, [In()] [Out()] ref LannezaDrawP.DefLineStyle LineStyle, [In()] [Out()] ref LannezaDrawP.DefFillStyle FillStyle, [In()] [Out()] ref LannezaDrawP.DefTextStyle TextStyle, [In()] [Out()] ref LannezaDrawP.DefSymbolStyle SymbolStyle, [In()] [Out()] ref LannezaDrawP.DefBitmapStyle BitmapStyle);

        /// <summary>
        /// Identifies the object through a SearchEntityStruct rather than an id string and returns
        /// a bool. It takes no bitmap style, and Attrs is an optional collection that may be
        /// omitted.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809364)]
        bool UpdateObjectEx2([In()] [Out()] ref LannezaDrawP.SearchEntityStruct obj, [In()] [Out()] ref LannezaDrawP.DefLineStyle LineStyle, [In()] [Out()] ref LannezaDrawP.DefFillStyle FillStyle, [In()] [Out()] ref LannezaDrawP.DefTextStyle TextStyle, [In()] [Out()] ref LannezaDrawP.DefSymbolStyle SymbolStyle, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Attrs);

        /// <summary>
        /// Update counterpart of InsertObject, with the same optional text, size and rotation
        /// defaults. Points is passed by reference and there is no spatial index flag.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809365)]
        string UpdateObject([In()] [MarshalAs(UnmanagedType.BStr)] string ObjectId, [In()] LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Points, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Attrs, [In()] [MarshalAs(UnmanagedType.BStr)] string LayerName, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string TextString, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextSize, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextRotation);

        /// <summary>
        /// LayerName is typed object and marshaled as a VARIANT, so any value convertible to a
        /// VARIANT, including a string, can be passed.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809366)]
        bool DeleteObject([In()] [MarshalAs(UnmanagedType.BStr)] string ObjectId, [In()] [MarshalAs(UnmanagedType.Struct)] object LayerName);

        /// <summary>
        /// Same as GetObjectEx except that Points and Attrs are SAFEARRAYs of IOPointStruct and
        /// IOAttrStruct records. The marshaler converts these to and from System.Array, so the
        /// caller reads results as arrays instead of VBA.Collection items. Both arrays are required
        /// here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809367)]
        bool GetObjectExNet([In()] [Out()] ref LannezaDrawP.SearchEntityStruct SearchEntity, [In()] [Out()] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [Out()] ref LannezaDrawP.DefLineStyle LineStyle, [In()] [Out()] ref LannezaDrawP.DefFillStyle FillStyle, [In()] [Out()] ref LannezaDrawP.DefTextStyle TextStyle, [In()] [Out()] ref LannezaDrawP.DefSymbolStyle SymbolStyle, [In()] [Out()] ref LannezaDrawP.DefBitmapStyle BitmapStyle, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOPointStruct))] ref System.Array Points, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOAttrStruct))] ref System.Array Attrs, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string TextString);

        /// <summary>
        /// SearchEntity, the object type and the five style structs are all by reference, so the
        /// callee can write into them. Points, Attrs and TextString are optional, and the two
        /// collections may be omitted.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        bool GetObjectEx([In()] [Out()] ref LannezaDrawP.SearchEntityStruct SearchEntity, [In()] [Out()] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [Out()] ref LannezaDrawP.DefLineStyle LineStyle, [In()] [Out()] ref LannezaDrawP.DefFillStyle FillStyle, [In()] [Out()] ref LannezaDrawP.DefTextStyle TextStyle, [In()] [Out()] ref LannezaDrawP.DefSymbolStyle SymbolStyle, [In()] [Out()] ref LannezaDrawP.DefBitmapStyle BitmapStyle, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Points, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Attrs, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string TextString);

        /// <summary>
        /// Array-based counterpart of GetObject: Points and Attrs are SAFEARRAYs of records. The
        /// optional text, size and rotation default to empty, 0 and 0.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809369)]
        bool GetObjectNet([In()] [Out()] ref LannezaDrawP.SearchEntityStruct SearchEntity, [In()] [Out()] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOPointStruct))] ref System.Array Points, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.IOAttrStruct))] ref System.Array Attrs, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string TextString, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextSize, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextRotation);

        /// <summary>
        /// Reads by SearchEntity without style structs. Points and Attrs are optional collections,
        /// and the text fields are optional ref values.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        bool GetObject([In()] [Out()] ref LannezaDrawP.SearchEntityStruct SearchEntity, [In()] [Out()] ref LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Points, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Attrs, [In()] [Out()] [Optional()] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.BStr)] ref string TextString, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextSize, [In()] [Out()] [Optional()] [DefaultParameterValue(0d)] ref double TextRotation);

        /// <summary>
        /// The measured value comes back through the ref double. The bool is the call's own result
        /// and is separate from that value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        bool GetArea([In()] [Out()] ref LannezaDrawP.SearchEntityStruct SearchEntity, [In()] [Out()] ref double Area);

        /// <summary>
        /// Same pattern as GetArea, returning an IOPointStruct through BasePoint.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        bool GetCenterPoint([In()] [Out()] ref LannezaDrawP.SearchEntityStruct SearchEntity, [In()] [Out()] ref LannezaDrawP.IOPointStruct BasePoint);

        /// <summary>
        /// Same pattern as GetArea, returning a length.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809375)]
        bool GetLength([In()] [Out()] ref LannezaDrawP.SearchEntityStruct SearchEntity, [In()] [Out()] ref double Length);

        /// <summary>
        /// Center is passed by reference, while the radius, angles and Delta are passed by value.
        /// pRets is a by-value interface pointer, so the callee cannot swap in another collection;
        /// the caller only sees results placed into the instance it passed.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809377)]
        bool ConvertArcToPolyline([In()] [Out()] ref LannezaDrawP.IOPointStruct Center, [In()] double Radius, [In()] double StartAngle, [In()] double EndAngle, [In()] double Delta, [In()] [MarshalAs(UnmanagedType.Interface)] VBA.Collection pRets);

        /// <summary>
        /// Both point collections are by reference, so the callee may replace either one.
        /// BufferSize is passed by value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809378)]
        bool Buffer([In()] LannezaDrawP.ObjectTypeDefine SrcObjectType, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection SrcPoints, [In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection DestPoints, [In()] double BufferSize);

        /// <summary>
        /// Returns an interface pointer typed as Layer, marshaled as an interface rather than a
        /// VARIANT.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809379)]
        Layer FindLayer([In()] [MarshalAs(UnmanagedType.BStr)] string LayerName);

        /// <summary>
        /// Returns nothing, so results reach the caller only through the by-reference Layers
        /// collection.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809380)]
        void FindSelectedLayers([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Layers);

        /// <summary>
        /// ToSpatialIndex is an optional by-value bool defaulting to true. TargetMap is an optional
        /// Map reference that may be omitted. The string result is a BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610809381)]
        string CopyObject([In()] [Out()] ref LannezaDrawP.SearchEntityStruct obj, [In()] [MarshalAs(UnmanagedType.BStr)] string TargetLayerName, [In()] [Optional()] [DefaultParameterValue(true)] bool ToSpatialIndex, [In()] [Out()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] ref Map TargetMap);

        /// <summary>
        /// Unlike CopyObject, CopyLayerNames and TargetMap are optional by-value interface
        /// pointers, and IncludeAttr defaults to false. Only the target name and CopySelectedObject
        /// are required.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809382)]
        bool CopyLayer([In()] [MarshalAs(UnmanagedType.BStr)] string TargetLayerName, [In()] bool CopySelectedObject, [In()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] VBA.Collection CopyLayerNames, [In()] [Optional()] [DefaultParameterValue(false)] bool IncludeAttr, [In()] [Optional()] [IDispatchConstant()] [MarshalAs(UnmanagedType.Interface)] Map TargetMap);

        /// <summary>
        /// Takes geometry directly as an object type and point collection instead of a
        /// SearchEntityStruct. Both measures are returned through the ref doubles.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809383)]
        bool GetCustomLengthAndArea([In()] LannezaDrawP.ObjectTypeDefine ObjectType, [In()] [MarshalAs(UnmanagedType.Interface)] VBA.Collection Points, [In()] [Out()] ref double Length, [In()] [Out()] ref double Area);

        /// <summary>
        /// The coordinate systems are named by BSTR strings. SrcPoint and DestPoint are
        /// IOPointStruct values passed by reference in both directions, so any value written into
        /// DestPoint is copied back to the caller's variable.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610809385)]
        bool CoordSysTransform([In()] [MarshalAs(UnmanagedType.BStr)] string SrcCoordSysName, [In()] [Out()] ref LannezaDrawP.IOPointStruct SrcPoint, [In()] [MarshalAs(UnmanagedType.BStr)] string DestCoordSysName, [In()] [Out()] ref LannezaDrawP.IOPointStruct DestPoint);
    }
}
