/*
 * Declares the managed wrapper for a native COM polygon object. No member has a managed body: each
 * one is an extern call that the interop layer routes to the COM class registered under the GUID
 * below. Callers pass device-context handles as int, geometry as POINTAPI, DPOINTAPI, RECT or
 * DoubleRECT structs, and FME feature and pipeline objects as COM interfaces. The class has no
 * fields, so any geometry or mark state stays in the native object between calls.
 */
namespace PrileRel
{
	using System;
	using System.Runtime.InteropServices;
	using System.Runtime.CompilerServices;
	using LannezaDrawP;

	/// <summary>
	/// With ComImport and this Guid, constructing the class with new activates the COM object by
	/// that class ID. ClassInterfaceType.None means no class interface is generated, so calls reach
	/// the native code through the _Polygon and Polygon interfaces.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), Guid("602BBBE6-D6F5-4786-8D33-906583762CCB")]
	[ComImport]
	public class PolygonClass : _Polygon, Polygon
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809348)]
		public virtual extern bool IsOverlapBitmap();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809351)]
		public virtual extern void Draw([MarshalAs(UnmanagedType.Interface)] ref View View1, ref int hDC, [Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [Optional, DefaultParameterValue(false)] ref bool DrawLabel, [Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [Optional, DefaultParameterValue(false)] ref bool DrawShadow, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] VBA.Collection ClassPattern);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809352)]
		public virtual extern void PrintObject([MarshalAs(UnmanagedType.Interface)] ref View View1, ref int hDC, ref LannezaDrawP.POINTAPI Offset, [Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [Optional, DefaultParameterValue(false)] ref bool DrawLabel, [Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] VBA.Collection ClassPattern);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809353)]
		public virtual extern void DrawVertices(int hDC, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.POINTAPI))] ref Array pPoint);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809354)]
		public virtual extern void Mark(int hDC);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809355)]
		public virtual extern void MarkRotate(int hDC, ref LannezaDrawP.DPOINTAPI BasePoint, double Angle);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809356)]
		public virtual extern void MarkScale(int hDC, ref LannezaDrawP.DPOINTAPI Factor);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809357)]
		public virtual extern void MarkShift(int hDC, ref LannezaDrawP.DPOINTAPI ShiftValue);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809358)]
		public virtual extern void UnMark(int hDC);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809359)]
		public virtual extern bool IsOnSegments(ref float X, ref float Y);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809360)]
		public virtual extern bool IsOnVertices(float X, float Y, ref LannezaDrawP.DPOINTAPI HitDPt);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern void MarkEdit(int hDC, ref LannezaDrawP.POINTAPI PreDelta, ref LannezaDrawP.POINTAPI Delta, ref int Color, [Optional, DefaultParameterValue(true)] ref bool MarkHead);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809362)]
		public virtual extern void MoveVertex(ref LannezaDrawP.DPOINTAPI NewDPt, [Optional, DefaultParameterValue(true)] ref bool Redraw);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		public virtual extern void AddVertex(ref LannezaDrawP.DPOINTAPI AddPt);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		public virtual extern void DeleteVertex([Optional, DefaultParameterValue(true)] ref bool Redraw);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		public virtual extern void Move(ref LannezaDrawP.DPOINTAPI Delta);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809366)]
		public virtual extern void Rotate(ref LannezaDrawP.DPOINTAPI Origin, double Degree);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809367)]
		public virtual extern void DoScale(ref LannezaDrawP.DPOINTAPI ShiftValue, ref LannezaDrawP.DPOINTAPI BasePoint, ref double RotateAngle, ref LannezaDrawP.DPOINTAPI ScaleFactor);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809368)]
		public virtual extern void SetPolygonToPointArray([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.POINTAPI))] ref Array pPoint, [In] bool IsChild = false);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809369)]
		public virtual extern void Init([MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, [Optional, DefaultParameterValue(false)] ref bool FromLayerDraw);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809370)]
		public virtual extern bool IsEnveloped(ref LannezaDrawP.RECT Area);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809371)]
		public virtual extern bool IsHit(ref LannezaDrawP.POINTAPI pt);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809372)]
		public virtual extern bool SnapHitVertex(ref LannezaDrawP.DPOINTAPI DPt, ref LannezaDrawP.DefSnap SnapPt);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809373)]
		public virtual extern bool SnapHitMidPoint(ref LannezaDrawP.DPOINTAPI DPt, ref LannezaDrawP.DefSnap SnapPt);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809374)]
		public virtual extern bool SnapHitNearPoint(ref LannezaDrawP.DPOINTAPI DPt, ref LannezaDrawP.DefSnap SnapPt);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809375)]
		public virtual extern bool SnapHitOrthoPoint(ref LannezaDrawP.DPOINTAPI DPt, ref LannezaDrawP.DPOINTAPI DPt0, ref LannezaDrawP.DefSnap SnapPt);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809376)]
		public virtual extern void GetBoundingBox(ref LannezaDrawP.DoubleRECT Box);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809379)]
		public virtual extern bool SearchObjectEx([MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, [MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
	}
}
