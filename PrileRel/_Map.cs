/*
 * Declares the COM interface through which managed code drives a native map component: it opens
 * and saves projects, inserts, merges, translates and exports datasets, edits and transforms the
 * current selection, places keyed bitmap and text overlays, runs spatial queries, prints, and
 * manages a database connection. Each call crosses COM interop into the native object, so
 * selection, undo history, overlays and connection state live there and persist between calls.
 * Properties appear as get_/set_ method pairs that share one DispId. Many methods take optional or
 * by-ref arguments whose defaults are fixed at compile time.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PrileRel
{
	/// <summary>
	/// The Guid is the interface ID the runtime asks the native object for when a reference is cast
	/// to this type, so it must match the registered type library or the cast fails. With no
	/// InterfaceType attribute, the interface is treated as dual and calls bind by vtable slot,
	/// which follows declaration order. Inserting, removing or reordering members therefore changes
	/// which native method runs, even though each member carries a DispId.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[Guid("42E42E68-D41A-477D-A908-0871C5C182BA")]
	public interface _Map
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809376)]
		void SetActivate();

		/// <summary>
		/// The setter and get_WorldExt share DispId 1745027076, and SpecialName marks them as the
		/// halves of a single WorldExt property. The rectangle passes by reference, and [In][Out]
		/// lets changes made on the native side copy back into the caller's struct.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027076)]
		void set_WorldExt([In] [Out] ref LannezaDrawP.DoubleRECT p0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027076)]
		LannezaDrawP.DoubleRECT get_WorldExt();

		/// <summary>
		/// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, so any value COM
		/// can wrap is accepted. SaveProject, by contrast, takes a typed BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809397)]
		bool SavePortableProject([In] [MarshalAs(UnmanagedType.Struct)] object ProjectName);

		/// <summary>
		/// C# optional defaults such as EmbeddedFSH = true and eCarPass = "" are copied into each
		/// calling assembly when it compiles. Changing them here has no effect on callers until
		/// those callers are rebuilt.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809398)]
		bool SaveProject([In] [MarshalAs(UnmanagedType.BStr)] string ProjectName, [In] bool EmbeddedFSH = true, [In] [MarshalAs(UnmanagedType.BStr)] string eCarPass = "");

		/// <summary>
		/// A call that omits UserName passes "-", not an empty string. Password and eCarPass
		/// default to "".
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809399)]
		bool OpenProject([In] [MarshalAs(UnmanagedType.BStr)] string ProjectName, [In] [MarshalAs(UnmanagedType.BStr)] string UserName = "-", [In] [MarshalAs(UnmanagedType.BStr)] string Password = "", [In] [MarshalAs(UnmanagedType.BStr)] string eCarPass = "");

		/// <summary>
		/// Every argument except eCarPass is an optional ref. Because this is a COM import, C# lets
		/// callers omit both the argument and the ref keyword. StoreToIndex and ShowAsComplete then
		/// default to true, and IDispatchConstant makes an omitted collection or log stream arrive
		/// as a null dispatch pointer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809400)]
		void InsertMergeDataset([In] [Out] [Optional] [MarshalAs(UnmanagedType.Interface)] [IDispatchConstant] ref VBA.Collection InsertFiles, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool StoreToIndex, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool ShowAsComplete, [In] [Out] [Optional] [MarshalAs(UnmanagedType.Interface)] [IDispatchConstant] ref Scripting.TextStream tsLog, [In] [MarshalAs(UnmanagedType.BStr)] string eCarPass = "");

		/// <summary>
		/// When omitted, InsLeft and InsTop are both passed as -9999999.0 and LayerSelect as false.
		/// Callers that pass their own coordinates replace those values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809404)]
		void InsertDataset([In] [MarshalAs(UnmanagedType.BStr)] string FileName = "", [In] bool StoreToIndex = true, [In] bool ShowAsComplete = true, [In] double InsLeft = -9999999.0, [In] double InsTop = -9999999.0, [In] bool LayerSelect = false);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809406)]
		void ExportDataset();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809409)]
		void TranslateDataset([In] [Out] [Optional] [DefaultParameterValue(false)] ref bool LayerSelect);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809410)]
		void DeleteContent();

		/// <summary>
		/// get_View and set_View share DispId 1745027075 and form one View property. Layers and
		/// Themes below follow the same get/set pattern with their own DispIds.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027075)]
		[return: MarshalAs(UnmanagedType.Interface)]
		View get_View();

		/// <summary>
		/// The View is passed by reference, so callers must supply a variable rather than an
		/// expression. The native side can also replace the reference that variable holds.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027075)]
		void set_View([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref View p0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027073)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Layers get_Layers();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027073)]
		void set_Layers([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref Layers p0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027072)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Themes get_Themes();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(1745027072)]
		void set_Themes([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref Themes p0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809415)]
		void Destroy();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809416)]
		bool CanUndo();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809417)]
		bool CanRedo();

		/// <summary>
		/// Refresh defaults to true when omitted. CanUndo and CanRedo report whether the native
		/// history has a step to apply.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809420)]
		void Undo([In] bool Refresh = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809421)]
		void Redo([In] bool Refresh = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809422)]
		void UnSelectObject([In] bool Refresh = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809423)]
		void RefreshIndex();

		/// <summary>
		/// Returns a COM interface wrapped in a runtime callable wrapper. The native object's
		/// lifetime follows that wrapper, not any managed owner.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809426)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IOGateway CreateIOGateway();

		/// <summary>
		/// The map's gateway, and whether the map is still busy drawing or loading; lanteLix reads
		/// both as properties.
		/// </summary>
		IOGateway IOGateway { [return: MarshalAs(UnmanagedType.Interface)] get; }
		bool OnProgress { get; }

		/// <summary>
		/// All four collections are [In][Out] interface references, so the native method may use
		/// the caller's collections or replace the references the caller's variables hold.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809427)]
		void InsertMarkPoint([In] [MarshalAs(UnmanagedType.BStr)] string LayerName, [In] [MarshalAs(UnmanagedType.BStr)] string SymbolFile, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection NewPoints, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection NewCodes, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection ObjectIdToCodes, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection CodeToObjectIds);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809428)]
		void DrawAllFlashObject([In] bool bShow);

		/// <summary>
		/// UniqueKey names the overlay, and DeleteShowBmp removes it by the same key. FlashPicture
		/// marshals as a SAFEARRAY. An omitted PictureCount is 3 here but 1 in both Ex variants
		/// below.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809431)]
		void InsertToShowBmp([In] [MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In] [Out] ref Array FlashPicture, [In] [Out] ref LannezaDrawP.DPOINTAPI Coord, [In] [Out] [Optional] [DefaultParameterValue((short)3)] ref short PictureCount, [In] bool EnableEvent = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809432)]
		void DeleteShowBmp([In] [MarshalAs(UnmanagedType.BStr)] string UniqueKey);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809433)]
		void DeleteAllShowBmp();

		/// <summary>
		/// Takes an array of picture files, whereas InsertToShowBmpEx takes FlashPicture. Beyond
		/// that the two signatures and their defaults match: no message, colour 0, opaque, font 8,
		/// Pos 1, PosDist 8, ZOrder 0.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809434)]
		void InsertToShowBmpFileEx([In] [MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In] [Out] ref Array PictureFile, [In] [Out] ref LannezaDrawP.DPOINTAPI Coord, [In] [Out] [Optional] [DefaultParameterValue((short)1)] ref short PictureCount, [In] bool EnableEvent = true, [In] [MarshalAs(UnmanagedType.BStr)] string Message = "", [In] int TextColor = 0, [In] bool Transparent = false, [In] short FontSize = 8, [In] short Pos = 1, [In] short PosDist = 8, [In] short ZOrder = 0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809435)]
		void InsertToShowBmpEx([In] [MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In] [Out] ref Array FlashPicture, [In] [Out] ref LannezaDrawP.DPOINTAPI Coord, [In] [Out] [Optional] [DefaultParameterValue((short)1)] ref short PictureCount, [In] bool EnableEvent = true, [In] [MarshalAs(UnmanagedType.BStr)] string Message = "", [In] int TextColor = 0, [In] bool Transparent = false, [In] short FontSize = 8, [In] short Pos = 1, [In] short PosDist = 8, [In] short ZOrder = 0);

		/// <summary>
		/// TextColor, Transparent and FontSize are optional refs defaulting to 0, false and 8.
		/// DeleteShowText and DeleteAllShowText remove these entries by key or all at once.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809436)]
		void InsertToShowText([In] [MarshalAs(UnmanagedType.BStr)] string UniqueKey, [In] [MarshalAs(UnmanagedType.BStr)] string Message, [In] [Out] ref LannezaDrawP.DPOINTAPI Coord, [In] [Out] [Optional] [DefaultParameterValue(0)] ref int TextColor, [In] [Out] [Optional] [DefaultParameterValue(false)] ref bool Transparent, [In] [Out] [Optional] [DefaultParameterValue(8)] ref int FontSize);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809437)]
		void DeleteShowText([In] [MarshalAs(UnmanagedType.BStr)] string UniqueKey);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809438)]
		void DeleteAllShowText();

		/// <summary>
		/// The signature matches DoQueryObject exactly; only the DispId differs, so the method name
		/// a caller picks decides which native entry runs. BufferSize defaults to 0.0 when omitted.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809443)]
		bool DoQueryObjectNET([In] LannezaDrawP.ObjectTypeDefine ObjectType, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection SrcPoints, [In] int QueryType, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection LayerNames, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection SearchObjects, [In] [Out] [Optional] [DefaultParameterValue(0.0)] ref double BufferSize);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809444)]
		bool DoQueryObject([In] LannezaDrawP.ObjectTypeDefine ObjectType, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection SrcPoints, [In] int QueryType, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection LayerNames, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection SearchObjects, [In] [Out] [Optional] [DefaultParameterValue(0.0)] ref double BufferSize);

		/// <summary>
		/// When omitted, CancelBefore is true, ZoomOutFactor is -1.0 and FromIMap is false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809445)]
		bool DoSelectObject([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection SearchObjects, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool CancelBefore, [In] [Out] [Optional] [DefaultParameterValue(-1.0)] ref double ZoomOutFactor, [In] [Out] [Optional] [DefaultParameterValue(false)] ref bool FromIMap);

		/// <summary>
		/// FileName is an [In][Out] BSTR, so the caller's string variable may come back holding a
		/// different path. JPGQuality defaults to 100.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809446)]
		bool BuildBmpFile([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string FileName, [In] short JPGQuality = 100);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809447)]
		void ObjectSetting();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809448)]
		void ObjectAttribute();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809449)]
		void DeleteSelectObject([In] [Out] [Optional] [DefaultParameterValue(true)] ref bool Redraw);

		/// <summary>
		/// The rectangle and ShowDlg both pass by reference. An omitted ShowDlg is false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809450)]
		void SetMapExt([In] [Out] ref LannezaDrawP.DoubleRECT MapExt, [In] [Out] [Optional] [DefaultParameterValue(false)] ref bool ShowDlg);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809451)]
		bool HaveSelectedObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809452)]
		bool SelectAll([In] bool bRefresh = true);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809454)]
		bool CanCut();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809455)]
		bool CanCopy();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809456)]
		bool CanPaste();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809457)]
		void Cut([In] [Out] [Optional] [DefaultParameterValue(true)] ref bool Redraw);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809458)]
		void Copy();

		/// <summary>
		/// When omitted, PastePos is default(DefPastePosType), the enum member whose value is 0.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809459)]
		void Paste([In] double InsX, [In] double InsY, [In] LannezaDrawP.DefPastePosType PastePos = default(LannezaDrawP.DefPastePosType));

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809460)]
		void PasteSpecial([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection RefPoints);

		/// <summary>
		/// OutLayerName is marshalled as a VARIANT, and an omitted argument supplies an empty
		/// string through DefaultParameterValue. The methods that follow act on the current native
		/// selection, which HaveSelectedObject reports.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809463)]
		void BuildDonutForSelectObject([In] [Optional] [DefaultParameterValue("")] [MarshalAs(UnmanagedType.Struct)] object OutLayerName);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809464)]
		void SplitDonutForSelectObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809466)]
		void BuildCompoundForSelectObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809467)]
		void BuildConvexBoundaryForSelectObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809468)]
		void SplitCompoundForSelectObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809469)]
		void MergePolygonForSelectObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809470)]
		void SplitPolygonForSelectObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809471)]
		void DoShiftSelectObject([In] [Out] ref LannezaDrawP.DPOINTAPI ShiftValue);

		/// <summary>
		/// Origin passes by reference and the angle by value. Refresh defaults to true.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809472)]
		void DoRotateSelectObject([In] [Out] ref LannezaDrawP.DPOINTAPI Origin, [In] double DegreeAngle, [In] bool Refresh = true);

		/// <summary>
		/// FactorX and FactorY each default to -1.0 when not given.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809473)]
		void DoScaleSelectObject([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection ScalePoints, [In] double FactorX = -1.0, [In] double FactorY = -1.0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809474)]
		void InsertBmpObject([In] [MarshalAs(UnmanagedType.BStr)] string FileName = "");

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809475)]
		void UpdateBmpObject();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809481)]
		void SelectScanner();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809482)]
		void Scan();

		/// <summary>
		/// The printer is passed as an IDispatch reference. The destination is an integer RECT
		/// while the source is a DoubleRECT. The result comes back as a VARIANT, so callers receive
		/// a boxed value and must check its type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809483)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object PrintMap([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object TargetPrinter, [In] [Out] ref LannezaDrawP.RECT DestRect, [In] [Out] ref double PrintScale, [In] [Out] ref LannezaDrawP.DoubleRECT SrcRect);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809484)]
		void SetOption();

		/// <summary>
		/// Unlike Undo, Redo and SelectAll, an omitted bRefresh here is false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809486)]
		bool SetTheme([In] [MarshalAs(UnmanagedType.BStr)] string ThemeName, [In] bool bRefresh = false);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809487)]
		void Register();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809488)]
		void LegendDesign();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809489)]
		void NorthDesign();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809490)]
		void MemoDesign();

		/// <summary>
		/// Provider is a plain int defaulting to 0, and dataSource and DefaultDB default to empty
		/// strings. IsDBConnection reports the native connection state this call and
		/// CloseDBConnection change.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809494)]
		void OpenDBConnection([In] int Provider = 0, [In] [MarshalAs(UnmanagedType.BStr)] string dataSource = "", [In] [MarshalAs(UnmanagedType.BStr)] string DefaultDB = "");

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809495)]
		void CloseDBConnection();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809496)]
		bool IsDBConnection();
	}
}
