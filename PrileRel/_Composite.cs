/*
 * Declares the hidden, dual, dispatchable COM interface through which managed code drives a
 * composite drawing object. No method has a managed body: each call is forwarded by the runtime to
 * the COM object under its DispId. Most arguments are marked In and Out and passed by ref, so the
 * callee works on the caller's variable and any value it writes back is visible after the call.
 * Geometry travels in LannezaDrawP point and rectangle structs, and feature data travels in FME
 * objects.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using VBA;
namespace PrileRel
{
    [ComImport, Guid("EC4B4652-EF70-49D0-A738-7AA6C6B30F88"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Composite
    {
        /// <summary>
        /// Only View1 and hDC are required. The optional arguments default to drawing the graphic,
        /// no label, boundary check on, size filter on, no shadow, and rotation 0 about base point
        /// 0,0. ClassPattern is an input-only Collection that may be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809351)]
        void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, [In, Out, Optional, DefaultParameterValue((double)0)] ref double Rotation, [In, Out, Optional, DefaultParameterValue((double)0)] ref double RotationBaseX, [In, Out, Optional, DefaultParameterValue((double)0)] ref double RotationBaseY, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// Has the same shape as Draw, but adds a required Offset point and has no CheckBoundary or
        /// DrawShadow flags; the remaining defaults match Draw's.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809352)]
        void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref LannezaDrawP.POINTAPI Offset, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue((double)0)] ref double Rotation, [In, Out, Optional, DefaultParameterValue((double)0)] ref double RotationBaseX, [In, Out, Optional, DefaultParameterValue((double)0)] ref double RotationBaseY, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// Here hDC is an input-only int passed by value, while Draw and PrintObject take it by
        /// ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809353)]
        void Mark([In] int hDC);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809354)]
        void UnMark([In] int hDC);
        /// <summary>
        /// Both the previous and the current delta are passed by ref, so the callee receives both
        /// offsets in one call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809355)]
        void MarkMove([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809356)]
        void Move([In, Out] ref LannezaDrawP.DPOINTAPI Delta);
        /// <summary>
        /// Origin is passed by ref, but the angle is input-only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809357)]
        void Rotate([In, Out] ref LannezaDrawP.DPOINTAPI Origin, [In] double Degree);
        /// <summary>
        /// All four arguments are passed by ref, so the callee may write back to any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809358)]
        void DoScale([In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref LannezaDrawP.DPOINTAPI ScaleFactor);
        /// <summary>
        /// The feature reference itself is passed by ref, so the callee may replace it.
        /// FromLayerDraw is input-only and defaults to false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809359)]
        void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, [In, Optional, DefaultParameterValue(false)] bool FromLayerDraw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809360)]
        void FetchAll();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809361)]
        bool IsEnveloped([In, Out] ref LannezaDrawP.RECT Area);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809362)]
        bool IsHit([In, Out] ref LannezaDrawP.POINTAPI pt);
        /// <summary>
        /// Returns nothing, so any result can only come back through the ref Box.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809363)]
        void GetBoundingBox([In, Out] ref LannezaDrawP.DoubleRECT Box);
        /// <summary>
        /// X and Y are input-only floats, and HitDPt is passed by ref for the callee to fill or
        /// read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809365)]
        bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref LannezaDrawP.DPOINTAPI HitDPt);
        /// <summary>
        /// Unlike IsOnVertices, X and Y are passed by ref here, so the callee may change the
        /// caller's coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809366)]
        bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        /// <summary>
        /// Color is passed by ref as an int, and MarkHead is optional with a default of true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809367)]
        void MarkEdit([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta, [In, Out] ref int Color, [In, Out, Optional, DefaultParameterValue(true)] ref bool MarkHead);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809368)]
        void MarkRotate([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In] double Angle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809369)]
        void MarkShift([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809370)]
        void MarkScale([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI Factor);
        /// <summary>
        /// Redraw is optional and defaults to true, as it does in DeleteVertex.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809371)]
        void MoveVertex([In, Out] ref LannezaDrawP.DPOINTAPI NewDPt, [In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809372)]
        void DeleteVertex([In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809373)]
        void AddVertex([In, Out] ref LannezaDrawP.DPOINTAPI AddPt);
        /// <summary>
        /// The snap methods share one shape: a query point and a DefSnap, both passed by ref, and a
        /// bool result. SnapHitOrthoPoint also takes a second point, DPt0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809374)]
        bool SnapHitVertex([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809375)]
        bool SnapHitMidPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809376)]
        bool SnapHitNearPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809377)]
        bool SnapHitOrthoPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DPOINTAPI DPt0, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        /// <summary>
        /// Both FME objects are passed by ref, so the callee may replace either reference the
        /// caller holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809378)]
        bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
        /// <summary>
        /// The Collection is passed by value as an interface, so the callee can act on the supplied
        /// collection but cannot hand back a different one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809379)]
        void GetAllObject([In, MarshalAs(UnmanagedType.Interface)] Collection Objs);
    }
}
