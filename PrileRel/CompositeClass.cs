/*
 * Declares a managed proxy for a COM class: the runtime binds `CompositeClass` to the COM object
 * registered under its GUID, and forwards each extern method to that object instead of running
 * managed code. Callers reach the object through the `_Composite` and `Composite` interfaces it
 * implements, because no class interface is generated. Arguments cross the boundary as each
 * parameter's marshaling attributes describe. Most are passed by reference, so the COM side can
 * write back into the caller's variables. Points and rectangles are `LannezaDrawP` structs, and
 * features and pipelines are `FMEOBJECTSLib` interfaces.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// `ComImport` with this GUID means the type has no managed bodies of its own. The method order
    /// and `DispId` values must stay as declared, since calls are matched to the COM object by
    /// these.
    /// </summary>
    [Guid("CB34B400-8C71-41EA-A46C-2C4BF4C58DA3")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class CompositeClass : _Composite, Composite
    {
        /// <summary>
        /// Only `View1` and `hDC` are required. An omitted flag takes the listed default:
        /// `DrawGraphic` true, `DrawLabel` false, `CheckBoundary` true, `EnableSizeFilter` true,
        /// `DrawShadow` false, and `Rotation`, `RotationBaseX`, `RotationBaseY` 0.0. Every
        /// parameter except `ClassPattern` is in/out by reference, so the COM method may change the
        /// caller's values, including the device-context handle held as an int.
        /// </summary>
        [DispId(0x60060007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, [In, Out, Optional, DefaultParameterValue(0.0)] ref double Rotation, [In, Out, Optional, DefaultParameterValue(0.0)] ref double RotationBaseX, [In, Out, Optional, DefaultParameterValue(0.0)] ref double RotationBaseY, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// Has the same shape as `Draw`, but takes a required integer `Offset` point and has no
        /// `CheckBoundary` or `DrawShadow` flags. Its optional parameters keep the same defaults as
        /// in `Draw`.
        /// </summary>
        [DispId(0x60060008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref LannezaDrawP.POINTAPI Offset, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(0.0)] ref double Rotation, [In, Out, Optional, DefaultParameterValue(0.0)] ref double RotationBaseX, [In, Out, Optional, DefaultParameterValue(0.0)] ref double RotationBaseY, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// The device-context handle is passed by value with `[In]` only, so nothing is written
        /// back to the caller. The same holds for `UnMark`.
        /// </summary>
        [DispId(0x60060009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Mark([In] int hDC);
        [DispId(0x6006000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UnMark([In] int hDC);
        /// <summary>
        /// `PreDelta` and `Delta` are integer `POINTAPI` structs passed by reference. The COM
        /// method may update either before the call returns.
        /// </summary>
        [DispId(0x6006000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkMove([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta);
        /// <summary>
        /// Takes a `DPOINTAPI` (the double-valued point struct), unlike the `Mark*` methods, which
        /// use integer `POINTAPI` offsets for drawing on the device context.
        /// </summary>
        [DispId(0x6006000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In, Out] ref LannezaDrawP.DPOINTAPI Delta);
        [DispId(0x6006000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate([In, Out] ref LannezaDrawP.DPOINTAPI Origin, [In] double Degree);
        /// <summary>
        /// All four arguments are in/out references. A caller must pass variables and should expect
        /// shift, base point, angle or factor to hold possibly updated values afterwards.
        /// </summary>
        [DispId(0x6006000e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DoScale([In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref LannezaDrawP.DPOINTAPI ScaleFactor);
        /// <summary>
        /// `FromLayerDraw` is optional through a C# default of false rather than
        /// `DefaultParameterValue`. `feature` is passed by reference as a COM interface.
        /// </summary>
        [DispId(0x6006000f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, [In] bool FromLayerDraw=false);
        [DispId(0x60060010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void FetchAll();
        /// <summary>
        /// Returns a bool result from the COM side. `Area` is passed by reference, so the caller's
        /// rectangle may be modified.
        /// </summary>
        [DispId(0x60060011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEnveloped([In, Out] ref LannezaDrawP.RECT Area);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60060012)]
        public virtual extern bool IsHit([In, Out] ref LannezaDrawP.POINTAPI pt);
        [DispId(0x60060013), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetBoundingBox([In, Out] ref LannezaDrawP.DoubleRECT Box);
        /// <summary>
        /// `X` and `Y` go in by value as floats. Only `HitDPt` can carry a point back to the
        /// caller.
        /// </summary>
        [DispId(0x60060015), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref LannezaDrawP.DPOINTAPI HitDPt);
        /// <summary>
        /// Unlike `IsOnVertices`, `X` and `Y` here are by-reference, so the COM method may
        /// overwrite the caller's coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60060016)]
        public virtual extern bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        /// <summary>
        /// `Color` is an in/out int. `MarkHead` defaults to true when omitted.
        /// </summary>
        [DispId(0x60060017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkEdit([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta, [In, Out] ref int Color, [In, Out, Optional, DefaultParameterValue(true)] ref bool MarkHead);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60060018)]
        public virtual extern void MarkRotate([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In] double Angle);
        [DispId(0x60060019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkShift([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6006001a)]
        public virtual extern void MarkScale([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI Factor);
        /// <summary>
        /// `Redraw` defaults to true. `DeleteVertex` takes no position, only the same optional
        /// `Redraw` flag, and `AddVertex` takes just the point.
        /// </summary>
        [DispId(0x6006001b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MoveVertex([In, Out] ref LannezaDrawP.DPOINTAPI NewDPt, [In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6006001c)]
        public virtual extern void DeleteVertex([In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6006001d)]
        public virtual extern void AddVertex([In, Out] ref LannezaDrawP.DPOINTAPI AddPt);
        /// <summary>
        /// The four `SnapHit*` methods share one shape: a double point in, a `DefSnap` struct by
        /// reference, and a bool result. `SnapHitOrthoPoint` adds a second point, `DPt0`.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6006001e)]
        public virtual extern bool SnapHitVertex([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x6006001f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitMidPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x60060020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitNearPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [DispId(0x60060021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitOrthoPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DPOINTAPI DPt0, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        /// <summary>
        /// Both the query feature and the pipeline are COM interfaces passed by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60060022)]
        public virtual extern bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
        /// <summary>
        /// `Objs` is `[In]` only, so the reference itself is not replaced. Any change the COM side
        /// makes applies to that same collection object.
        /// </summary>
        [DispId(0x60060023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetAllObject([In, MarshalAs(UnmanagedType.Interface)] VBA.Collection Objs);
    }
}
