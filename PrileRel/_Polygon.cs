/*
 * Declares a COM polygon object for .NET callers through a dual, dispatchable interface, so calls
 * reach the native object either by vtable slot or through IDispatch by DispId. The member
 * signatures cover drawing and printing on a device context, marking and editing vertices, hit
 * tests and snapping, geometric transforms, and loading from or querying against FME feature
 * objects. Most arguments go by reference, so the native side can write values back into the
 * caller's variables.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;


namespace PrileRel 
{
    /// <summary>
    /// ComImport with this Guid binds the interface to the registered COM type, and the dual flag
    /// means the order of the members must match the native vtable; reordering, inserting or
    /// removing members would route calls to the wrong slots.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("FE01723A-D266-4CBC-B088-F625B7AFED4A")]
    [ComImport]
    public interface _Polygon
    {
        /// <summary>
        /// Each DispId is the dispatch number used for late-bound calls and must stay as declared
        /// for IDispatch clients.
        /// </summary>
        [DispId(1610809348)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsOverlapBitmap();
        /// <summary>
        /// The trailing flags are optional ref parameters with defaults, so C# callers of this COM
        /// interface can omit them and the stated defaults are passed. ClassPattern carries
        /// IDispatchConstant, which makes its default an IDispatch constant when it is left out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809351)]
        void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [Optional, DefaultParameterValue(true), In, Out] ref bool DrawGraphic, [Optional, DefaultParameterValue(false), In, Out] ref bool DrawLabel, [Optional, DefaultParameterValue(true), In, Out] ref bool CheckBoundary, [Optional, DefaultParameterValue(true), In, Out] ref bool EnableSizeFilter, [Optional, DefaultParameterValue(false), In, Out] ref bool DrawShadow, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// PrintObject takes an extra Offset point compared with Draw, but no CheckBoundary or
        /// DrawShadow flags.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809352)]
        void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref LannezaDrawP.POINTAPI Offset, [Optional, DefaultParameterValue(true), In, Out] ref bool DrawGraphic, [Optional, DefaultParameterValue(false), In, Out] ref bool DrawLabel, [Optional, DefaultParameterValue(true), In, Out] ref bool EnableSizeFilter, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// pPoint is marshalled as a SAFEARRAY of POINTAPI records, so the Array passed in must
        /// hold that struct type. Passing it by ref lets the native side hand back a different
        /// array.
        /// </summary>
        [DispId(1610809353)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DrawVertices([In] int hDC, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.POINTAPI)), In, Out] ref Array pPoint);
        [DispId(1610809354)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Mark([In] int hDC);
        /// <summary>
        /// The Mark calls differ in the transform argument they take: a rotation base point and
        /// angle, a scale factor, or a shift value.
        /// </summary>
        [DispId(1610809355)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkRotate([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In] double Angle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        void MarkScale([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI Factor);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        void MarkShift([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809358)]
        void UnMark([In] int hDC);
        /// <summary>
        /// X and Y are passed by ref, so the native side may change the caller's coordinates.
        /// </summary>
        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        /// <summary>
        /// HitDPt is an output slot for the vertex that matched, alongside the boolean result.
        /// </summary>
        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref LannezaDrawP.DPOINTAPI HitDPt);
        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkEdit([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta, [In, Out] ref int Color, [Optional, DefaultParameterValue(true), In, Out] ref bool MarkHead);
        [DispId(1610809362)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MoveVertex([In, Out] ref LannezaDrawP.DPOINTAPI NewDPt, [Optional, DefaultParameterValue(true), In, Out] ref bool Redraw);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809363)]
        void AddVertex([In, Out] ref LannezaDrawP.DPOINTAPI AddPt);
        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteVertex([Optional, DefaultParameterValue(true), In, Out] ref bool Redraw);
        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, Out] ref LannezaDrawP.DPOINTAPI Delta);
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([In, Out] ref LannezaDrawP.DPOINTAPI Origin, [In] double Degree);
        [DispId(1610809367)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoScale([In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref LannezaDrawP.DPOINTAPI ScaleFactor);
        /// <summary>
        /// IsChild has a plain C# default of false and is passed by value, unlike the ref optional
        /// flags elsewhere.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        void SetPolygonToPointArray([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(LannezaDrawP.POINTAPI)), In, Out] ref Array pPoint, [In] bool IsChild = false);
        /// <summary>
        /// feature is passed as a COM interface pointer by ref, so the caller's variable can be
        /// replaced by the native side.
        /// </summary>
        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, [Optional, DefaultParameterValue(false), In, Out] ref bool FromLayerDraw);
        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsEnveloped([In, Out] ref LannezaDrawP.RECT Area);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        bool IsHit([In, Out] ref LannezaDrawP.POINTAPI pt);
        /// <summary>
        /// Each SnapHit method returns whether it succeeded and fills SnapPt by ref.
        /// SnapHitOrthoPoint also takes a second point, DPt0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        bool SnapHitVertex([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        bool SnapHitMidPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809374)]
        bool SnapHitNearPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809375)]
        bool SnapHitOrthoPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DPOINTAPI DPt0, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        /// <summary>
        /// GetBoundingBox returns nothing and writes the box into the caller's DoubleRECT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809376)]
        void GetBoundingBox([In, Out] ref LannezaDrawP.DoubleRECT Box);
        /// <summary>
        /// Both FME objects go by ref as interface pointers; the result is reported only as a
        /// boolean.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809379)]
        bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
    }
}
