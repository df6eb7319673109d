/*
 * Declares a runtime-callable wrapper through which managed code creates and drives a native map
 * component over COM. The class has no fields and no managed method bodies. Every member is an
 * extern marked InternalCall, so the runtime forwards each call to the native object through the
 * _Map and Map interfaces it implements. Any state shared between calls therefore lives on the
 * native side. Getter and setter pairs share one dispatch id, and values passed by reference are
 * copied back after each call, so callers see whatever the native code writes into them.
 */
namespace PrileRel
{
    using LannezaDrawP;
    using Scripting;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    /// <summary>
    /// ComImport with this Guid makes new MapClass() activate the native object through COM instead
    /// of running managed code. ClassInterfaceType.None means no extra class interface is
    /// generated, so only the listed interfaces are exposed. The source-interface string is a
    /// null-separated list ending in a double null, and it names __Map as the outgoing event
    /// interface that __Map_Event exposes to managed handlers.
    /// </summary>
    [ComSourceInterfaces("PrileRel.__Map\x0000\x0000"), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("C60B6DE2-E90B-417C-B5F7-8B82162AEDF5"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class MapClass : _Map, Map, __Map_Event
    {
        /// <summary>
        /// No signature here uses PreserveSig, so a failing HRESULT from this or any other native
        /// call surfaces as a managed exception rather than as a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030020)]
        public virtual extern void SetActivate();

        /// <summary>
        /// Shares dispatch id 0x68030004 with get_WorldExt, so the two are the put and get halves
        /// of one WorldExt property; the rectangle travels by reference and may be written back to
        /// the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
        public virtual extern void set_WorldExt([In, Out] ref DoubleRECT p0);

        /// <summary>
        /// DoubleRECT is returned by value, so editing the returned struct changes nothing in the
        /// map until it is passed back through set_WorldExt.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
        public virtual extern DoubleRECT get_WorldExt();

        /// <summary>
        /// ProjectName is marshalled as a VARIANT, so any value COM can wrap is accepted and any
        /// conversion to a name happens on the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030035)]
        public virtual extern bool SavePortableProject([In, MarshalAs(UnmanagedType.Struct)] object ProjectName);

        /// <summary>
        /// Both strings go out as BSTRs, and omitted arguments send true for EmbeddedFSH and an
        /// empty eCarPass; the bool is the native method's own return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030036)]
        public virtual extern bool SaveProject([In, MarshalAs(UnmanagedType.BStr)] string ProjectName, [In] bool EmbeddedFSH = true, [In, MarshalAs(UnmanagedType.BStr)] string eCarPass = "");

        /// <summary>
        /// When UserName is omitted the native side receives "-", not an empty string, while
        /// Password and eCarPass default to empty.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030037)]
        public virtual extern bool OpenProject([In, MarshalAs(UnmanagedType.BStr)] string ProjectName, [In, MarshalAs(UnmanagedType.BStr)] string UserName = "-", [In, MarshalAs(UnmanagedType.BStr)] string Password = "", [In, MarshalAs(UnmanagedType.BStr)] string eCarPass = "");

        /// <summary>
        /// Every ref argument is Optional, and because this is a ComImport type, C# callers may
        /// omit them or pass them without ref. An omitted InsertFiles or tsLog arrives as an empty
        /// dispatch reference because of IDispatchConstant, and both flags default to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030038)]
        public virtual extern void InsertMergeDataset([In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref Collection InsertFiles, [In, Out, Optional, DefaultParameterValue(true)] ref bool StoreToIndex, [In, Out, Optional, DefaultParameterValue(true)] ref bool ShowAsComplete, [In, Out, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] ref TextStream tsLog, [In, MarshalAs(UnmanagedType.BStr)] string eCarPass = "");

        /// <summary>
        /// Every argument has a default, so a bare call sends an empty FileName and -9999999.0 for
        /// both InsLeft and InsTop; the native side receives exactly those literal values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003003c)]
        public virtual extern void InsertDataset([In, MarshalAs(UnmanagedType.BStr)] string FileName = "", [In] bool StoreToIndex = true, [In] bool ShowAsComplete = true, [In] double InsLeft = -9999999.0, [In] double InsTop = -9999999.0, [In] bool LayerSelect = false);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003003e)]
        public virtual extern void ExportDataset();

        /// <summary>
        /// LayerSelect defaults to false and is passed by reference, so the native side can change
        /// the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030041)]
        public virtual extern void TranslateDataset([In, Out, Optional, DefaultParameterValue(false)] ref bool LayerSelect);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030042)]
        public virtual extern void DeleteContent();

        /// <summary>
        /// get_View and set_View share dispatch id 0x68030003 and together form one View property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern View get_View();

        /// <summary>
        /// View is passed by reference, so the native side may replace the caller's interface
        /// pointer during the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
        public virtual extern void set_View([In, Out, MarshalAs(UnmanagedType.Interface)] ref View p0);

        /// <summary>
        /// get_Layers pairs with set_Layers under dispatch id 0x68030001.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Layers get_Layers();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030001)]
        public virtual extern void set_Layers([In, Out, MarshalAs(UnmanagedType.Interface)] ref Layers p0);

        /// <summary>
        /// get_Themes pairs with set_Themes under dispatch id 0x68030000, and the setter takes its
        /// Themes argument by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Themes get_Themes();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030000)]
        public virtual extern void set_Themes([In, Out, MarshalAs(UnmanagedType.Interface)] ref Themes p0);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030047)]
        public virtual extern void Destroy();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030048)]
        public virtual extern bool CanUndo();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030049)]
        public virtual extern bool CanRedo();

        /// <summary>
        /// Refresh defaults to true, as it does for Redo and UnSelectObject.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003004c)]
        public virtual extern void Undo([In] bool Refresh = true);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003004d)]
        public virtual extern void Redo([In] bool Refresh = true);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003004e)]
        public virtual extern void UnSelectObject([In] bool Refresh = true);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003004f)]
        public virtual extern void RefreshIndex();

        /// <summary>
        /// Returns a new interface pointer wrapped for managed use, separate from the IOGateway
        /// property below, which has a getter and no setter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030052)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IOGateway CreateIOGateway();

        public virtual extern IOGateway IOGateway { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        public virtual extern bool OnProgress { [MethodImpl(MethodImplOptions.InternalCall)] get; }

        /// <summary>
        /// None of the six arguments is optional, and all four collections are passed by reference,
        /// so the native side can replace any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030053)]
        public virtual extern void InsertMarkPoint([In, MarshalAs(UnmanagedType.BStr)] string LayerName, [In, MarshalAs(UnmanagedType.BStr)] string SymbolFile, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection NewPoints, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection NewCodes, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection ObjectIdToCodes, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection CodeToObjectIds);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030054)]
        public virtual extern void DrawAllFlashObject([In] bool bShow);

        /// <summary>
        /// An omitted PictureCount sends 3 here, while both Ex variants send 1, so leaving the
        /// count out behaves differently across these calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030057)]
        public virtual extern void InsertToShowBmp([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In, Out] ref Array FlashPicture, [In, Out] ref DPOINTAPI Coord, [In, Out, Optional, DefaultParameterValue((short) 3)] ref short PictureCount, [In] bool EnableEvent = true);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030058)]
        public virtual extern void DeleteShowBmp([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030059)]
        public virtual extern void DeleteAllShowBmp();

        /// <summary>
        /// Matches InsertToShowBmpEx argument for argument except that the array is named
        /// PictureFile. Omitted display arguments send TextColor 0, Transparent false, FontSize 8,
        /// Pos 1, PosDist 8 and ZOrder 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003005a)]
        public virtual extern void InsertToShowBmpFileEx([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In, Out] ref Array PictureFile, [In, Out] ref DPOINTAPI Coord, [In, Out, Optional, DefaultParameterValue((short) 1)] ref short PictureCount, [In] bool EnableEvent = true, [In, MarshalAs(UnmanagedType.BStr)] string Message = "", [In] int TextColor = 0, [In] bool Transparent = false, [In] short FontSize = 8, [In] short Pos = 1, [In] short PosDist = 8, [In] short ZOrder = 0);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003005b)]
        public virtual extern void InsertToShowBmpEx([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In, Out] ref Array FlashPicture, [In, Out] ref DPOINTAPI Coord, [In, Out, Optional, DefaultParameterValue((short) 1)] ref short PictureCount, [In] bool EnableEvent = true, [In, MarshalAs(UnmanagedType.BStr)] string Message = "", [In] int TextColor = 0, [In] bool Transparent = false, [In] short FontSize = 8, [In] short Pos = 1, [In] short PosDist = 8, [In] short ZOrder = 0);

        /// <summary>
        /// Unlike the Ex picture methods, the optional TextColor, Transparent and FontSize here are
        /// by-reference ints and bools. They default to 0, false and 8.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003005c)]
        public virtual extern void InsertToShowText([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In, Out] ref DPOINTAPI Coord, [In, Out, Optional, DefaultParameterValue(0)] ref int TextColor, [In, Out, Optional, DefaultParameterValue(false)] ref bool Transparent, [In, Out, Optional, DefaultParameterValue(8)] ref int FontSize);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003005d)]
        public virtual extern void DeleteShowText([In, MarshalAs(UnmanagedType.BStr)] string UniqueKey);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003005e)]
        public virtual extern void DeleteAllShowText();

        /// <summary>
        /// DoQueryObjectNET and DoQueryObject have identical signatures and differ only in dispatch
        /// id, 0x60030063 against 0x60030064. Choosing one over the other changes which native
        /// member runs, not how arguments are marshalled. BufferSize defaults to 0.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030063)]
        public virtual extern bool DoQueryObjectNET([In] ObjectTypeDefine ObjectType, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection SrcPoints, [In] int QueryType, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection LayerNames, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection SearchObjects, [In, Out, Optional, DefaultParameterValue(0.0)] ref double BufferSize);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030064)]
        public virtual extern bool DoQueryObject([In] ObjectTypeDefine ObjectType, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection SrcPoints, [In] int QueryType, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection LayerNames, [In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection SearchObjects, [In, Out, Optional, DefaultParameterValue(0.0)] ref double BufferSize);

        /// <summary>
        /// Omitted arguments send CancelBefore true, ZoomOutFactor -1.0 and FromIMap false.
        /// SearchObjects itself is required and passed by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030065)]
        public virtual extern bool DoSelectObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection SearchObjects, [In, Out, Optional, DefaultParameterValue(true)] ref bool CancelBefore, [In, Out, Optional, DefaultParameterValue(-1.0)] ref double ZoomOutFactor, [In, Out, Optional, DefaultParameterValue(false)] ref bool FromIMap);

        /// <summary>
        /// FileName is an in/out BSTR, so the caller's string variable may be replaced by the
        /// native side. JPGQuality defaults to 100.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030066)]
        public virtual extern bool BuildBmpFile([In, Out, MarshalAs(UnmanagedType.BStr)] ref string FileName, [In] short JPGQuality = 100);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030067)]
        public virtual extern void ObjectSetting();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030068)]
        public virtual extern void ObjectAttribute();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030069)]
        public virtual extern void DeleteSelectObject([In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);

        /// <summary>
        /// MapExt is required and passed by reference, while ShowDlg is optional and defaults to
        /// false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006a)]
        public virtual extern void SetMapExt([In, Out] ref DoubleRECT MapExt, [In, Out, Optional, DefaultParameterValue(false)] ref bool ShowDlg);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006b)]
        public virtual extern bool HaveSelectedObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006c)]
        public virtual extern bool SelectAll([In] bool bRefresh = true);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006e)]
        public virtual extern bool CanCut();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003006f)]
        public virtual extern bool CanCopy();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030070)]
        public virtual extern bool CanPaste();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030071)]
        public virtual extern void Cut([In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030072)]
        public virtual extern void Copy();

        /// <summary>
        /// An omitted PastePos sends default(DefPastePosType), the enum's zero value, whichever
        /// named member that is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030073)]
        public virtual extern void Paste([In] double InsX, [In] double InsY, [In] DefPastePosType PastePos = default(DefPastePosType));

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030074)]
        public virtual extern void PasteSpecial([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection RefPoints);

        /// <summary>
        /// OutLayerName is marshalled as a VARIANT, and when omitted it carries an empty string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030077)]
        public virtual extern void BuildDonutForSelectObject([In, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.Struct)] object OutLayerName);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030078)]
        public virtual extern void SplitDonutForSelectObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007a)]
        public virtual extern void BuildCompoundForSelectObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007b)]
        public virtual extern void BuildConvexBoundaryForSelectObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007c)]
        public virtual extern void SplitCompoundForSelectObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007d)]
        public virtual extern void MergePolygonForSelectObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007e)]
        public virtual extern void SplitPolygonForSelectObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003007f)]
        public virtual extern void DoShiftSelectObject([In, Out] ref DPOINTAPI ShiftValue);

        /// <summary>
        /// Origin is passed by reference and DegreeAngle is required, while Refresh defaults to
        /// true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030080)]
        public virtual extern void DoRotateSelectObject([In, Out] ref DPOINTAPI Origin, [In] double DegreeAngle, [In] bool Refresh = true);

        /// <summary>
        /// FactorX and FactorY both default to -1.0 when omitted, and the native side receives that
        /// value as given.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030081)]
        public virtual extern void DoScaleSelectObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection ScalePoints, [In] double FactorX = -1.0, [In] double FactorY = -1.0);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030082)]
        public virtual extern void InsertBmpObject([In, MarshalAs(UnmanagedType.BStr)] string FileName = "");

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030083)]
        public virtual extern void UpdateBmpObject();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030089)]
        public virtual extern void SelectScanner();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003008a)]
        public virtual extern void Scan();

        /// <summary>
        /// TargetPrinter goes out as an IDispatch pointer and the result comes back as a VARIANT
        /// boxed in object. All four arguments are by reference, so the rectangles and scale may be
        /// updated on return.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003008b)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object PrintMap([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object TargetPrinter, [In, Out] ref RECT DestRect, [In, Out] ref double PrintScale, [In, Out] ref DoubleRECT SrcRect);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003008c)]
        public virtual extern void SetOption();

        /// <summary>
        /// bRefresh defaults to false here, whereas most other refresh flags on this class default
        /// to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003008e)]
        public virtual extern bool SetTheme([In, MarshalAs(UnmanagedType.BStr)] string ThemeName, [In] bool bRefresh = false);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003008f)]
        public virtual extern void Register();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030090)]
        public virtual extern void LegendDesign();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030091)]
        public virtual extern void NorthDesign();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030092)]
        public virtual extern void MemoDesign();

        /// <summary>
        /// Omitted arguments send Provider 0 and empty dataSource and DefaultDB strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030096)]
        public virtual extern void OpenDBConnection([In] int Provider = 0, [In, MarshalAs(UnmanagedType.BStr)] string dataSource = "", [In, MarshalAs(UnmanagedType.BStr)] string DefaultDB = "");

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030097)]
        public virtual extern void CloseDBConnection();

        /// <summary>
        /// Returns the native component's own answer; the managed wrapper keeps no connection state
        /// of its own.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030098)]
        public virtual extern bool IsDBConnection();
    }
}
