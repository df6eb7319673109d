/*
 * Declares the COM dual interface through which managed code reaches an ellipse object implemented
 * in COM. The interface covers drawing to a device context, marking, hit testing and snapping
 * against points, geometric edits, bounding and search queries, and loading from an FMEOFeature.
 * Every member is bodiless and marked InternalCall, so the runtime forwards each call through COM
 * to the object behind the interface, and no logic runs in managed code here. Many arguments are
 * passed by ref, so the COM side may change them and the changed values are copied back to the
 * caller.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must match the interface identifier in the COM type library. FDual lets callers
    /// bind either through the vtable or through IDispatch by DispId. For vtable binding, the
    /// declaration order of the members sets their slots, so reordering or inserting members would
    /// send calls to the wrong method.
    /// </summary>
    [ComImport, Guid("D5C70E35-BB29-4EC5-9701-05C078B30C7D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Ellipse
    {
        /// <summary>
        /// When a caller omits the flags, DrawGraphic is true, DrawLabel false, CheckBoundary true,
        /// EnableSizeFilter true and DrawShadow false. IDispatchConstant marks an omitted
        /// ClassPattern to be supplied as an IDispatch-typed default rather than a managed value.
        /// </summary>
        [DispId(0x60040006), MethodImpl(MethodImplOptions.InternalCall)]
        void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// Unlike Draw, this takes a by-ref POINTAPI Offset and has no CheckBoundary or DrawShadow
        /// flags. The shared flags keep the same defaults: graphic on, label off, size filter on.
        /// </summary>
        [DispId(0x60040007), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref LannezaDrawP.POINTAPI Offset, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// The points cross as a SAFEARRAY of POINTAPI records, so the array must hold POINTAPI
        /// elements. Because it is ref, the callee may replace the array the caller sees.
        /// </summary>
        [DispId(0x60040008), MethodImpl(MethodImplOptions.InternalCall)]
        void DrawVertices([In] int hDC, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.POINTAPI))] ref Array pPoint);
        [DispId(0x60040009), MethodImpl(MethodImplOptions.InternalCall)]
        void Mark([In] int hDC);
        /// <summary>
        /// BasePoint, Factor and ShiftValue are by-ref structs even though they read as inputs, so
        /// any change the callee makes is copied back.
        /// </summary>
        [DispId(0x6004000a), MethodImpl(MethodImplOptions.InternalCall)]
        void MarkRotate([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In] double Angle);
        [DispId(0x6004000b), MethodImpl(MethodImplOptions.InternalCall)]
        void MarkScale([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI Factor);
        [DispId(0x6004000c), MethodImpl(MethodImplOptions.InternalCall)]
        void MarkShift([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue);
        [DispId(0x6004000d), MethodImpl(MethodImplOptions.InternalCall)]
        void UnMark([In] int hDC);
        /// <summary>
        /// X and Y are passed by reference here, whereas IsOnVertices takes them by value and hands
        /// back a point only through HitDPt.
        /// </summary>
        [DispId(0x6004000e), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        [DispId(0x6004000f), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref LannezaDrawP.DPOINTAPI HitDPt);
        /// <summary>
        /// Redraw defaults to true when omitted, both here and in MoveVertex.
        /// </summary>
        [DispId(0x60040010), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteVertex([In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [DispId(0x60040011), MethodImpl(MethodImplOptions.InternalCall)]
        void MoveVertex([In, Out] ref LannezaDrawP.DPOINTAPI NewDPt, [In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [DispId(0x60040012), MethodImpl(MethodImplOptions.InternalCall)]
        void MarkEdit([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta, [In, Out] ref int Color, [In, Out, Optional, DefaultParameterValue(true)] ref bool MarkHead);
        [DispId(0x60040013), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, Out] ref LannezaDrawP.DPOINTAPI Delta);
        [DispId(0x60040014), MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([In, Out] ref LannezaDrawP.DPOINTAPI Origin, [In] double Degree);
        [DispId(0x60040015), MethodImpl(MethodImplOptions.InternalCall)]
        void DoScale([In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref LannezaDrawP.DPOINTAPI ScaleFactor);
        [DispId(0x60040016), MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, [In, Out, Optional, DefaultParameterValue(false)] ref bool FromLayerDraw);
        [DispId(0x60040017), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsEnveloped([In, Out] ref LannezaDrawP.RECT Area);
        [DispId(0x60040018), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsHit([In, Out] ref LannezaDrawP.POINTAPI pt);
        /// <summary>
        /// Each Snap method returns a bool and takes a DefSnap by reference that the callee can
        /// write into. SnapHitOrthoPoint also takes a second point, DPt0.
        /// </summary>
        [DispId(0x60040019), MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitVertex([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x6004001a), MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitMidPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x6004001b), MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitNearPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x6004001c), MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitOrthoPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DPOINTAPI DPt0, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x6004001d), MethodImpl(MethodImplOptions.InternalCall)]
        void GetBoundingBox([In, Out] ref LannezaDrawP.DoubleRECT Box);
        [DispId(0x6004001f), MethodImpl(MethodImplOptions.InternalCall)]
        bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
    }
}
