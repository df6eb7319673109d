/*
 * Declares the dual COM interface of an arc object, so callers can use either the native vtable or
 * IDispatch with the DispIds. For a dual interface the vtable is called by slot, so the members
 * here must stay in native order, and reordering or removing one would send calls to the wrong
 * native method. Most methods take a View, an int hDC or coordinate structures by ref, which lets
 * the native side update the caller's variables. Init takes an FMEOFeature, and SearchObjectEx
 * takes a feature and an FMEOPipeline.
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
	/// FHidden hides the interface from type browsers, FDual allows both vtable and IDispatch
	/// calls, and FNonExtensible means no members are added at run time.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[Guid("62a40835-a92e-409b-8b46-006e9892b46b")]
	[ComImport]
	public interface _Arc
	{
		[DispId(1610809350)]
		bool CreateCompositeDraw([In][Out][MarshalAs(UnmanagedType.Interface)] ref View View1, [In][Out] ref DefCompositeDrawType CompositeDraw);

		/// <summary>
		/// The five optional flags default in order to true, false, true, true and false.
		/// IDispatchConstant means an omitted ClassPattern is sent as a null dispatch pointer.
		/// </summary>
		[DispId(1610809351)]
		void Draw([In][Out][MarshalAs(UnmanagedType.Interface)] ref View View1, [In][Out] ref int hDC, [In][Out][Optional][DefaultParameterValue(true)] ref bool DrawGraphic, [In][Out][Optional][DefaultParameterValue(false)] ref bool DrawLabel, [In][Out][Optional][DefaultParameterValue(true)] ref bool CheckBoundary, [In][Out][Optional][DefaultParameterValue(true)] ref bool EnableSizeFilter, [In][Out][Optional][DefaultParameterValue(false)] ref bool DrawShadow, [In][Optional][MarshalAs(UnmanagedType.Interface)][IDispatchConstant] Collection ClassPattern);

		/// <summary>
		/// This takes the same View, hDC and flag pattern as Draw, adds a by-ref POINTAPI Offset
		/// and drops CheckBoundary and DrawShadow.
		/// </summary>
		[DispId(1610809352)]
		void PrintObject([In][Out][MarshalAs(UnmanagedType.Interface)] ref View View1, [In][Out] ref int hDC, [In][Out] ref POINTAPI Offset, [In][Out][Optional][DefaultParameterValue(true)] ref bool DrawGraphic, [In][Out][Optional][DefaultParameterValue(false)] ref bool DrawLabel, [In][Out][Optional][DefaultParameterValue(true)] ref bool EnableSizeFilter, [In][Optional][MarshalAs(UnmanagedType.Interface)][IDispatchConstant] Collection ClassPattern);

		/// <summary>
		/// pPoint is marshaled as a SAFEARRAY of POINTAPI records, so the managed Array must hold
		/// LannezaDrawP.POINTAPI elements. Because it is by ref, the native side may replace the
		/// array.
		/// </summary>
		[DispId(1610809353)]
		void DrawVertices([In] int hDC, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.POINTAPI))] ref Array pPoint);

		[DispId(1610809354)]
		void Mark([In] int hDC);

		/// <summary>
		/// BasePoint goes by ref, while Angle goes by value.
		/// </summary>
		[DispId(1610809355)]
		void MarkRotate([In] int hDC, [In][Out] ref DPOINTAPI BasePoint, [In] double Angle);

		[DispId(1610809356)]
		void MarkScale([In] int hDC, [In][Out] ref DPOINTAPI Factor);

		[DispId(1610809357)]
		void MarkShift([In] int hDC, [In][Out] ref DPOINTAPI ShiftValue);

		[DispId(1610809358)]
		void UnMark([In] int hDC);

		/// <summary>
		/// X and Y are by-ref floats, so the native side may write values back into them.
		/// </summary>
		[DispId(1610809359)]
		bool IsOnSegments([In][Out] ref float X, [In][Out] ref float Y);

		/// <summary>
		/// Unlike IsOnSegments, X and Y go by value here. HitDPt is by ref, so the native side can
		/// write a point into it.
		/// </summary>
		[DispId(1610809360)]
		bool IsOnVertices([In] float X, [In] float Y, [In][Out] ref DPOINTAPI HitDPt);

		/// <summary>
		/// If Redraw is omitted, it defaults to true.
		/// </summary>
		[DispId(1610809361)]
		void DeleteVertex([In][Out][Optional][DefaultParameterValue(true)] ref bool Redraw);

		[DispId(1610809362)]
		void MoveVertex([In][Out] ref DPOINTAPI NewDPt, [In][Out][Optional][DefaultParameterValue(true)] ref bool Redraw);

		[DispId(1610809363)]
		void MarkEdit([In] int hDC, [In][Out] ref POINTAPI PreDelta, [In][Out] ref POINTAPI Delta, [In][Out] ref int Color, [In][Out][Optional][DefaultParameterValue(true)] ref bool MarkHead);

		[DispId(1610809364)]
		void Move([In][Out] ref DPOINTAPI Delta);

		[DispId(1610809365)]
		void Rotate([In][Out] ref DPOINTAPI Origin, [In] double Degree);

		[DispId(1610809366)]
		void DoScale([In][Out] ref DPOINTAPI ShiftValue, [In][Out] ref DPOINTAPI BasePoint, [In][Out] ref double RotateAngle, [In][Out] ref DPOINTAPI ScaleFactor);

		/// <summary>
		/// feature is a by-ref interface pointer, and FromLayerDraw defaults to false when omitted.
		/// </summary>
		[DispId(1610809367)]
		void Init([In][Out][MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [In][Out][Optional][DefaultParameterValue(false)] ref bool FromLayerDraw);

		[DispId(1610809368)]
		bool IsEnveloped([In][Out] ref RECT Area);

		[DispId(1610809369)]
		bool IsHit([In][Out] ref POINTAPI pt);

		/// <summary>
		/// This snap method and the three after it share one shape: a by-ref query point and a
		/// by-ref DefSnap, with a bool result. SnapHitOrthoPoint also takes a second point, DPt0.
		/// </summary>
		[DispId(1610809370)]
		bool SnapHitVertex([In][Out] ref DPOINTAPI DPt, [In][Out] ref DefSnap SnapPt);

		[DispId(1610809371)]
		bool SnapHitMidPoint([In][Out] ref DPOINTAPI DPt, [In][Out] ref DefSnap SnapPt);

		[DispId(1610809372)]
		bool SnapHitNearPoint([In][Out] ref DPOINTAPI DPt, [In][Out] ref DefSnap SnapPt);

		[DispId(1610809373)]
		bool SnapHitOrthoPoint([In][Out] ref DPOINTAPI DPt, [In][Out] ref DPOINTAPI DPt0, [In][Out] ref DefSnap SnapPt);

		/// <summary>
		/// The method returns void, so any result can only come back through the by-ref Box.
		/// </summary>
		[DispId(1610809374)]
		void GetBoundingBox([In][Out] ref DoubleRECT Box);

		[DispId(1610809376)]
		bool SearchObjectEx([In][Out][MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [In][Out][MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);

		/// <summary>
		/// ConnectionPoints is a by-ref VBA Collection, and CheckReverseFirst goes by value.
		/// </summary>
		[DispId(1610809377)]
		void GetStartEndPoint([In][Out][MarshalAs(UnmanagedType.Interface)] ref Collection ConnectionPoints, [In] bool CheckReverseFirst);
	}
}
