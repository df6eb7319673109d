/*
 * Declares a hidden, dual, non-extensible COM interface through which managed code calls an
 * existing COM point object. No behaviour lives here: every call is forwarded by the runtime to
 * the COM implementation, and any state shared between calls lives in that object. By signature,
 * the members fall into groups. Some draw or print onto a device context passed as an int handle,
 * and some mark using that handle plus offsets, angles or factors. Others edit geometry with
 * double-precision points, return bool from hit or envelope tests, fill a DefSnap record from snap
 * queries, or set up from an FMEOFeature.
 */
namespace PrileRel {
  using System;
  using System.Runtime.InteropServices;
  using System.Runtime.CompilerServices;
  using System.Collections;
  using VBA;
  using LannezaDrawP;
  using FMEOBJECTSLib;

  /// <summary>
  /// ComImport with this fixed Guid binds the interface to the COM type of that identity. A dual
  /// interface is also called through its vtable in declaration order, so changing the Guid or
  /// reordering members breaks the binding.
  /// </summary>
  [ComImport]
  [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  [Guid("74010DBD-7955-49E3-A526-C4C8DB18DB19")]
  public interface _Point {
    /// <summary>
    /// InternalCall means the body is supplied outside managed code. The DispId values are the
    /// dispatch numbers that late-bound callers use, so they must match the COM type library.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809350)]
    void ResetDrawedPoint();

    /// <summary>
    /// Each ref parameter is marshalled in and out, so the COM side may overwrite View1, hDC or the
    /// flags. When a caller omits the flags, the defaults are: graphics drawn, labels skipped,
    /// boundary checked, size filter on and no shadow. An omitted ClassPattern is sent as an
    /// IDispatch constant.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809351)]
    void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);

    /// <summary>
    /// Unlike Draw, this takes an Offset point and has no boundary-check or shadow flag.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809352)]
    void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref POINTAPI Offset, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);

    /// <summary>
    /// pPoint is marshalled as a SAFEARRAY of POINTAPI records, so the array must hold POINTAPI
    /// elements. Because it is passed by ref, it may come back replaced.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809353)]
    void DrawVertices([In] int hDC, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (POINTAPI))] ref Array pPoint);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809354)]
    void Mark([In] int hDC);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809355)]
    void MarkMove([In] int hDC, [In, Out] ref POINTAPI PreDelta, [In, Out] ref POINTAPI Delta);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809356)]
    void MarkShift([In] int hDC, [In, Out] ref DPOINTAPI ShiftValue);

    /// <summary>
    /// Angle goes by value, so of these arguments only BasePoint can be changed by the callee.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809357)]
    void MarkRotate([In] int hDC, [In, Out] ref DPOINTAPI BasePoint, [In] double Angle);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809358)]
    void MarkScale([In] int hDC, [In, Out] ref DPOINTAPI Factor);

    /// <summary>
    /// The query point is passed as single-precision floats by value, and any hit is reported back
    /// through HitDPt.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809359)]
    bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref DPOINTAPI HitDPt);

    /// <summary>
    /// X and Y are ref here, so the callee may adjust the query coordinates it was given.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809360)]
    bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809361)]
    void Move([In, Out] ref DPOINTAPI Delta);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809362)]
    void Rotate([In, Out] ref DPOINTAPI Origin, [In] double Degree);

    /// <summary>
    /// All four arguments are in/out, so the callee may change any of them.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809363)]
    void DoScale([In, Out] ref DPOINTAPI ShiftValue, [In, Out] ref DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref DPOINTAPI ScaleFactor);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809364)]
    void UnMark([In] int hDC);

    /// <summary>
    /// IsChild defaults to false when a C# caller omits it.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809365)]
    void SetDPointToPointArray([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof (POINTAPI))] ref Array pPoint, [In] bool IsChild = false);

    /// <summary>
    /// FromLayerDraw defaults to false. The feature goes by ref, so the COM side may replace the
    /// caller's reference.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809366)]
    void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [In] bool FromLayerDraw = false);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809367)]
    bool IsEnveloped([In, Out] ref RECT Area);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809368)]
    bool IsHit([In, Out] ref POINTAPI pt);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809369)]
    void GetBoundingBox([In, Out] ref DoubleRECT Box);

    /// <summary>
    /// Each snap query returns a bool and writes its result into SnapPt through the ref argument.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809371)]
    bool SnapHitVertex([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809372)]
    bool SnapHitMidPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809373)]
    bool SnapHitNearPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);

    /// <summary>
    /// This query takes a second point, DPt0, beside the query point DPt.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809374)]
    bool SnapHitOrthoPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DPOINTAPI DPt0, [In, Out] ref DefSnap SnapPt);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809375)]
    bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);
  }
}
