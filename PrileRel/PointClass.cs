/*
 * Exposes a COM-registered point object to managed code. Creating a PointClass with new starts the
 * COM class named by the Guid and wraps it in a runtime callable wrapper. No method has a managed
 * body: each call is passed to the COM object, and the arguments are converted at that boundary.
 * ref parameters are converted in both directions, so values the COM side writes into them come
 * back to the caller.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using FMEOBJECTSLib;
    using VBA;

    /// <summary>
    /// ComImport and the Guid make the runtime look up and start this class through COM instead of
    /// building it in managed code. ClassInterfaceType.None means no class interface is generated,
    /// so COM clients reach the members only through _Point and Point.
    /// </summary>
    [ComImport, Guid("BEAAF52E-D1A4-4B11-BE3B-BC483D27E294"), ClassInterface(ClassInterfaceType.None)]
    public class PointClass : _Point, Point
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime means the runtime supplies the body, which
        /// forwards the call to the COM object. The DispId names this member for callers that bind
        /// late through IDispatch, so it must match the COM type library.
        /// </summary>
        [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ResetDrawedPoint();
        /// <summary>
        /// The optional flags default to true or false as listed when left out. An omitted
        /// ClassPattern is passed as a null IDispatch, because of IDispatchConstant. View1 is
        /// converted as a COM interface pointer; hDC is a 32-bit integer.
        /// </summary>
        [DispId(0x60030007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// Offset is a POINTAPI record passed by reference, so changes the COM side makes to it are
        /// copied back after the call.
        /// </summary>
        [DispId(0x60030008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref LannezaDrawP.POINTAPI Offset, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// pPoint is converted to a SAFEARRAY of POINTAPI records. Because it is passed by ref, the
        /// COM side may replace the array, and the caller then sees the new one.
        /// </summary>
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DrawVertices([In] int hDC, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.POINTAPI))] ref Array pPoint);
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Mark([In] int hDC);
        /// <summary>
        /// PreDelta and Delta are both passed by reference, so either may come back changed.
        /// </summary>
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkMove([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta);
        /// <summary>
        /// ShiftValue uses DPOINTAPI, unlike the POINTAPI offsets above.
        /// </summary>
        [DispId(0x6003000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkShift([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue);
        [DispId(0x6003000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkRotate([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In] double Angle);
        [DispId(0x6003000e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkScale([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI Factor);
        /// <summary>
        /// X and Y are passed by value. Only HitDPt can carry a value back, beside the bool result.
        /// </summary>
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref LannezaDrawP.DPOINTAPI HitDPt);
        /// <summary>
        /// X and Y are passed by reference, so the COM side may overwrite them.
        /// </summary>
        [DispId(0x60030010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In, Out] ref LannezaDrawP.DPOINTAPI Delta);
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate([In, Out] ref LannezaDrawP.DPOINTAPI Origin, [In] double Degree);
        /// <summary>
        /// All four arguments are passed by reference, including the angle, so any of them may be
        /// updated by the call.
        /// </summary>
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DoScale([In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref LannezaDrawP.DPOINTAPI ScaleFactor);
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UnMark([In] int hDC);
        /// <summary>
        /// IsChild is an ordinary C# optional parameter that defaults to false. pPoint is a
        /// SAFEARRAY of POINTAPI records passed by ref, as in DrawVertices.
        /// </summary>
        [DispId(0x60030015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetDPointToPointArray([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.POINTAPI))] ref Array pPoint, [In] bool IsChild = false);
        /// <summary>
        /// feature is an FMEOFeature interface passed by ref, so the COM side may hand back a
        /// different object. FromLayerDraw defaults to false.
        /// </summary>
        [DispId(0x60030016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [In] bool FromLayerDraw = false);
        /// <summary>
        /// Area is a RECT record passed by reference; the bool result comes from the COM side.
        /// </summary>
        [DispId(0x60030017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEnveloped([In, Out] ref LannezaDrawP.RECT Area);
        [DispId(0x60030018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsHit([In, Out] ref LannezaDrawP.POINTAPI pt);
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetBoundingBox([In, Out] ref LannezaDrawP.DoubleRECT Box);
        /// <summary>
        /// These snap methods each take the query point and a DefSnap record by reference and
        /// return a bool. Any data written into SnapPt by the COM side is copied back to the
        /// caller.
        /// </summary>
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitVertex([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x6003001c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitMidPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitNearPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        /// <summary>
        /// Differs from the other snap methods by taking a second point, DPt0, also passed by
        /// reference.
        /// </summary>
        [DispId(0x6003001e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitOrthoPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DPOINTAPI DPt0, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        /// <summary>
        /// Both arguments are COM interfaces from FMEOBJECTSLib passed by ref, so either reference
        /// may be replaced by the call.
        /// </summary>
        [DispId(0x6003001f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);
    }
}
