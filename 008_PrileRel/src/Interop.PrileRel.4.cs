using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;
using FMEOBJECTSLib;
using Scripting;
using LannezaDrawP;

namespace PrileRel
{
	/// <summary>
	/// Dual dispatch interface for a single ring feature; hidden in the type library and reached
	/// through the Donut coclass.
	/// </summary>
	[ComImport]
	[Guid("B3DDCC6A-EF69-49B9-95EA-BAB2C7807916")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)]
	public interface _Donut
	{
		/// <summary>
		/// Dispatch ids must match the component's type library; late-bound callers resolve members
		/// by these numbers, not by name or declaration order.
		/// </summary>
		[DispId(1610809350)]
		void Draw([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref View View1, [In] [Out] ref int hDC, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool DrawGraphic, [In] [Out] [Optional] [DefaultParameterValue(false)] ref bool DrawLabel, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool CheckBoundary, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool EnableSizeFilter, [In] [Out] [Optional] [DefaultParameterValue(false)] ref bool DrawShadow, [In] [Optional] [MarshalAs(UnmanagedType.Interface)] [IDispatchConstant] Collection ClassPattern);
		[DispId(1610809351)]
		void PrintObject([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref View View1, [In] [Out] ref int hDC, [In] [Out] ref POINTAPI Offset, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool DrawGraphic, [In] [Out] [Optional] [DefaultParameterValue(false)] ref bool DrawLabel, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool EnableSizeFilter, [In] [Optional] [MarshalAs(UnmanagedType.Interface)] [IDispatchConstant] Collection ClassPattern);
		/// <summary>
		/// pPoint must be a SAFEARRAY of POINTAPI records, which is the layout the component
		/// expects.
		/// </summary>
		[DispId(1610809352)]
		void DrawVertices([In] int hDC, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(POINTAPI))] ref Array pPoint);
		[DispId(1610809353)]
		void Mark([In] int hDC);
		[DispId(1610809354)]
		void MarkMove([In] int hDC, [In] [Out] ref POINTAPI PreDelta, [In] [Out] ref POINTAPI Delta);
		[DispId(1610809355)]
		void Move([In] [Out] ref DPOINTAPI Delta);
		[DispId(1610809356)]
		void Rotate([In] [Out] ref DPOINTAPI Origin, [In] double Degree);
		[DispId(1610809357)]
		void DoScale([In] [Out] ref DPOINTAPI ShiftValue, [In] [Out] ref DPOINTAPI BasePoint, [In] [Out] ref double RotateAngle, [In] [Out] ref DPOINTAPI ScaleFactor);
		[DispId(1610809358)]
		void UnMark([In] int hDC);
		/// <summary>
		/// Init loads the feature's geometry; FromLayerDraw defaults to false when omitted.
		/// </summary>
		[DispId(1610809359)]
		void Init([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [In] bool FromLayerDraw = false);
		[DispId(1610809360)]
		bool IsEnveloped([In] [Out] ref RECT Area);
		[DispId(1610809361)]
		bool IsHit([In] [Out] ref POINTAPI pt);
		[DispId(1610809362)]
		bool IsOnVertices([In] float X, [In] float Y, [In] [Out] ref DPOINTAPI HitDPt);
		[DispId(1610809363)]
		bool IsOnSegments([In] [Out] ref float X, [In] [Out] ref float Y);
		[DispId(1610809364)]
		void MarkEdit([In] int hDC, [In] [Out] ref POINTAPI PreDelta, [In] [Out] ref POINTAPI Delta, [In] [Out] ref int Color, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool MarkHead);
		[DispId(1610809365)]
		void MarkShift([In] int hDC, [In] [Out] ref DPOINTAPI ShiftValue);
		[DispId(1610809366)]
		void MarkRotate([In] int hDC, [In] [Out] ref DPOINTAPI BasePoint, [In] double Angle);
		[DispId(1610809367)]
		void MarkScale([In] int hDC, [In] [Out] ref DPOINTAPI Factor);
		[DispId(1610809368)]
		void MoveVertex([In] [Out] ref DPOINTAPI NewDPt, [In] [Out] [Optional] [DefaultParameterValue(true)] ref bool Redraw);
		[DispId(1610809369)]
		void DeleteVertex([In] [Out] [Optional] [DefaultParameterValue(true)] ref bool Redraw);
		[DispId(1610809370)]
		void AddVertex([In] [Out] ref DPOINTAPI AddPt);
		[DispId(1610809371)]
		void GetBoundingBox([In] [Out] ref DoubleRECT Box);
		/// <summary>
		/// The dispatch ids jump from 1610809371 to 1610809373, and the declared ids must be kept
		/// as they are rather than renumbered.
		/// </summary>
		[DispId(1610809373)]
		bool SnapHitVertex([In] [Out] ref DPOINTAPI DPt, [In] [Out] ref DefSnap SnapPt);
		[DispId(1610809374)]
		bool SnapHitMidPoint([In] [Out] ref DPOINTAPI DPt, [In] [Out] ref DefSnap SnapPt);
		[DispId(1610809375)]
		bool SnapHitNearPoint([In] [Out] ref DPOINTAPI DPt, [In] [Out] ref DefSnap SnapPt);
		[DispId(1610809376)]
		bool SnapHitOrthoPoint([In] [Out] ref DPOINTAPI DPt, [In] [Out] ref DPOINTAPI DPt0, [In] [Out] ref DefSnap SnapPt);
		/// <summary>
		/// Both arguments are COM interfaces passed by reference, so the component may replace
		/// them.
		/// </summary>
		[DispId(1610809377)]
		bool SearchObjectEx([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);
	}

	/// <summary>
	/// Dual dispatch interface for the collection of ring features; it is hidden in the type
	/// library, so callers see it only through the Donuts coclass.
	/// </summary>
	[ComImport]
	[Guid("C41801CF-3FFD-4E4F-833E-34EEDAAC99F7")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)]
	public interface _Donuts : System.Collections.IEnumerable
	{
		/// <summary>
		/// sKey is optional and passed by reference, so the component can read or write it; the
		/// feature is wrapped and the new Donut is returned.
		/// </summary>
		[DispId(1610809345)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Donut Add([In] [MarshalAs(UnmanagedType.Interface)] FMEOFeature feature, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string sKey);
		/// <summary>
		/// vntIndexKey is marshaled as a VARIANT, so it can carry either a numeric index or the
		/// string key given to Add.
		/// </summary>
		[DispId(1610809346)]
		void Remove([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
		/// <summary>
		/// DispId -4 is the COM NEWENUM member; the custom marshaler wraps the component's
		/// IEnumVARIANT so the collection works in a C# foreach. Changing this id or marshaler
		/// breaks enumeration.
		/// </summary>
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	}
}
