/*
 * Declares a managed wrapper for a native COM map view object. Every member is extern with
 * InternalCall, so the runtime forwards each call to the native object and the class holds no
 * managed state or logic. Each member carries a DispId that must match the native member's
 * dispatch id. Parameters marked In and Out and passed by ref may be rewritten by the native side,
 * so callers must pass variables and read them again after the call.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using VBA;
using FMEOBJECTSLib;
using LannezaDrawP;
using PrileRel;
namespace PrileRel
{
	/// <summary>
	/// ComImport with this Guid makes constructing the class create that registered COM class, so
	/// changing the Guid binds to a different class. ClassInterfaceType.None means callers reach it
	/// only through _View and View.
	/// </summary>
	[Guid("111da3ea-38ec-417d-a92f-2249ed2a8d3e")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class ViewClass : _View, PrileRel.View
	{
		/// <summary>
		/// The DispId is how late-bound callers reach this member, so it must stay equal to the
		/// native dispatch id even if the method is renamed.
		/// </summary>
		[DispId(1610809374)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetMapToolbarShowOption([In] int ShowOpt);

		/// <summary>
		/// SymbolName is an In and Out BSTR, so a string the native side writes back replaces the
		/// caller's variable after the call.
		/// </summary>
		[DispId(1610809375)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool ShowSymbolSelect([In][Out][MarshalAs(UnmanagedType.BStr)] ref string SymbolName);

		/// <summary>
		/// Even though bEnable is a plain flag, it goes by ref, so callers must pass a variable
		/// rather than a literal.
		/// </summary>
		[DispId(1610809377)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void EnableTimerRefresh([In][Out] ref bool bEnable);

		[DispId(1610809378)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowSelectNext();

		[DispId(1610809379)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern double GetZoomFactor([In] double ViewScale);

		[DispId(1610809380)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Fit();

		[DispId(1610809383)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool IsOptViewVisible();

		/// <summary>
		/// Optional with DefaultParameterValue(true) lets COM callers omit bShow and get true.
		/// </summary>
		[DispId(1610809384)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowOptView([In][Out][Optional][DefaultParameterValue(true)] ref bool bShow);

		[DispId(1610809385)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RefreshMapViewWnd();

		[DispId(1610809386)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RefreshOverviewWnd();

		[DispId(1610809387)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RefreshLayerTreeWnd();

		[DispId(1610809388)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RefreshThemeTreeWnd();

		[DispId(1610809389)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RefreshAll();

		/// <summary>
		/// This setter and get_MapExt share DispId 1745027075 and SpecialName, which marks them as
		/// the put and get halves of one MapExt property. The setter takes the DoubleRECT by ref.
		/// </summary>
		[DispId(1745027075)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void set_MapExt([In][Out] ref LannezaDrawP.DoubleRECT p0);

		/// <summary>
		/// The getter returns the DoubleRECT by value, so changing the returned struct does not
		/// alter the view until it is passed back through set_MapExt.
		/// </summary>
		[DispId(1745027075)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		public virtual extern LannezaDrawP.DoubleRECT get_MapExt();

		/// <summary>
		/// Only rightExt and bottomExt are by ref, so the native side may write values back into
		/// those two while leftExt and topExt stay fixed. If they are omitted, ZoomFactor is 0,
		/// Redraw is false and ViewAlign is AlignLeftTop.
		/// </summary>
		[DispId(1610809390)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetViewMapExt([In] double leftExt, [In] double topExt, [In][Out] ref double rightExt, [In][Out] ref double bottomExt, [In] double ZoomFactor = 0, [In] bool Redraw = false, [In] defViewAlign ViewAlign = defViewAlign.AlignLeftTop);

		/// <summary>
		/// ViewAlign is an optional by-ref value that defaults to AlignLeftTop, while srcX and srcY
		/// go by value.
		/// </summary>
		[DispId(1610809391)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void MapMoveTo([In] double srcX, [In] double srcY, [In][Out][Optional][DefaultParameterValue(defViewAlign.AlignLeftTop)] ref defViewAlign ViewAlign);

		/// <summary>
		/// This follows the same pattern as SetViewMapExt: right and bottom are by ref and may be
		/// updated, and there are no zoom, redraw or align arguments.
		/// </summary>
		[DispId(1610809392)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetViewMapExtForInternet([In] double leftExt, [In] double topExt, [In][Out] ref double rightExt, [In][Out] ref double bottomExt);

		[DispId(1610809398)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowAttrWnd([In][Out][Optional][DefaultParameterValue(true)] ref bool bShow);

		[DispId(1610809399)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Show();

		[DispId(1610809400)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

		[DispId(1610809406)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowMessageOnMapStatusBar([In][MarshalAs(UnmanagedType.BStr)] string Message);

		/// <summary>
		/// If PanelIndex is not given, the message goes to panel 4.
		/// </summary>
		[DispId(1610809407)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowMessageOnMapStatusBarEx([In][MarshalAs(UnmanagedType.BStr)] string Message, [In] short PanelIndex = 4);

		/// <summary>
		/// If InputType is omitted, it is defUsrInputType.Coord.
		/// </summary>
		[DispId(1610809408)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void UserInputCoord([In] double X, [In] double Y, [In] defUsrInputType InputType = defUsrInputType.Coord);

		[DispId(1610809409)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ZoomSelect();

		/// <summary>
		/// TargetLayerName and SourceLayerName1 are required, and SourceLayerName2, Label1 and
		/// Value1 default to empty strings. All five are In and Out BSTRs, so text the native side
		/// writes back lands in the caller's variables, and SourceLayerCount and AllowCreateLayer
		/// go by value.
		/// </summary>
		[DispId(1610809410)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool ShowLayerSelectDlg([In] int SourceLayerCount, [In] bool AllowCreateLayer, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string TargetLayerName, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string SourceLayerName1, [In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string SourceLayerName2, [In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string Label1, [In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string Value1);

		[DispId(1610809411)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Pan([In] double dX, [In] double dY);

		[DispId(1610809412)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrintMap();

		/// <summary>
		/// Target is marshaled as IDispatch, so any COM-visible object can be passed, and
		/// ViewCenter is a by-ref DPOINTAPI. Rotation defaults to 0 and LayerName to an empty
		/// string.
		/// </summary>
		[DispId(1610809413)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern bool DoCanvas([In][Out][MarshalAs(UnmanagedType.IDispatch)] ref object Target, [In][Out] ref DPOINTAPI ViewCenter, [In] double ScaleFactor, [In][Optional][DefaultParameterValue(0d)] double Rotation, [In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string LayerName);

		[DispId(1610809414)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Cls();

		[DispId(1610809415)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowSymbolLib([In] bool bShow);

		/// <summary>
		/// Both styles are passed by ref, so the native side may write to either variable.
		/// </summary>
		[DispId(1610809417)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetSelectStyle([In][Out] ref DefLineStyle LineStyle, [In][Out] ref DefFillStyle FillStyle);
	}
}
