/*
 * Declares a COM-imported arc class whose methods have no managed bodies. Each extern call goes
 * through COM interop to the component whose CLSID is the Guid, and the marshaling attributes
 * control how each argument crosses. Drawing calls take a View and an int device-context handle.
 * Editing, hit-testing and snapping calls exchange DPOINTAPI, POINTAPI, RECT and DefSnap records.
 * Most parameters are [In, Out] ref, so the component can overwrite the caller's variables, and
 * callers should read them again after each call.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;
using System.Runtime.CompilerServices;
using System.Collections;
using VBA;
using LannezaDrawP;
using FMEOBJECTSLib;

namespace PrileRel
{
    /// <summary>
    /// Creating an instance activates the COM class named by the Guid. ClassInterfaceType.None
    /// means no class interface is generated, so callers reach these members through the Arc and
    /// _Arc interfaces. The DispId on each method fixes the dispatch identifier used for late-bound
    /// calls.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("9CF5D313-12B4-4227-A4E6-06380190DBF0")]
    public class ArcClass : PrileRel.Arc, _Arc
    {

        // Methods
        [DispId(1610809350)]
        public virtual extern bool CreateCompositeDraw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref DefCompositeDrawType CompositeDraw);
        /// <summary>
        /// C# callers may omit the trailing flags: DrawGraphic, CheckBoundary and EnableSizeFilter
        /// default to true, and DrawLabel and DrawShadow default to false. ClassPattern is marked
        /// IDispatchConstant, so an omitted collection is passed as an IDispatch constant rather
        /// than a managed object.
        /// </summary>
        [DispId(1610809351)]
        public virtual extern void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// Unlike Draw, this method takes a POINTAPI Offset by reference and has no CheckBoundary
        /// or DrawShadow flags.
        /// </summary>
        [DispId(1610809352)]
        public virtual extern void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref POINTAPI Offset, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        /// <summary>
        /// pPoint must be an array of POINTAPI records, because it is marshaled as a SAFEARRAY of
        /// VT_RECORD with that user-defined type. It is passed by ref, so the component may replace
        /// the array.
        /// </summary>
        [DispId(1610809353)]
        public virtual extern void DrawVertices([In] int hDC, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(POINTAPI))] ref Array pPoint);
        [DispId(1610809354)]
        public virtual extern void Mark([In] int hDC);
        [DispId(1610809355)]
        public virtual extern void MarkRotate([In] int hDC, [In, Out] ref DPOINTAPI BasePoint, [In] double Angle);
        [DispId(1610809356)]
        public virtual extern void MarkScale([In] int hDC, [In, Out] ref DPOINTAPI Factor);
        [DispId(1610809357)]
        public virtual extern void MarkShift([In] int hDC, [In, Out] ref DPOINTAPI ShiftValue);
        [DispId(1610809358)]
        public virtual extern void UnMark([In] int hDC);
        /// <summary>
        /// X and Y are passed by ref, so their values may differ after the call returns.
        /// </summary>
        [DispId(1610809359)]
        public virtual extern bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        /// <summary>
        /// Only HitDPt is passed by ref, which lets the component write a point back to it while X
        /// and Y stay input-only.
        /// </summary>
        [DispId(1610809360)]
        public virtual extern bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref DPOINTAPI HitDPt);
        [DispId(1610809361)]
        public virtual extern void DeleteVertex([In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [DispId(1610809362)]
        public virtual extern void MoveVertex([In, Out] ref DPOINTAPI NewDPt, [In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        [DispId(1610809363)]
        public virtual extern void MarkEdit([In] int hDC, [In, Out] ref POINTAPI PreDelta, [In, Out] ref POINTAPI Delta, [In, Out] ref int Color, [In, Out, Optional, DefaultParameterValue(true)] ref bool MarkHead);
        [DispId(1610809364)]
        public virtual extern void Move([In, Out] ref DPOINTAPI Delta);
        [DispId(1610809365)]
        public virtual extern void Rotate([In, Out] ref DPOINTAPI Origin, [In] double Degree);
        [DispId(1610809366)]
        public virtual extern void DoScale([In, Out] ref DPOINTAPI ShiftValue, [In, Out] ref DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref DPOINTAPI ScaleFactor);
        /// <summary>
        /// FromLayerDraw defaults to false when omitted. The FMEOFeature is passed as an interface
        /// pointer by ref.
        /// </summary>
        [DispId(1610809367)]
        public virtual extern void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [In, Out, Optional, DefaultParameterValue(false)] ref bool FromLayerDraw);
        [DispId(1610809368)]
        public virtual extern bool IsEnveloped([In, Out] ref RECT Area);
        [DispId(1610809369)]
        public virtual extern bool IsHit([In, Out] ref POINTAPI pt);
        [DispId(1610809370)]
        public virtual extern bool SnapHitVertex([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [DispId(1610809371)]
        public virtual extern bool SnapHitMidPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [DispId(1610809372)]
        public virtual extern bool SnapHitNearPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [DispId(1610809373)]
        public virtual extern bool SnapHitOrthoPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DPOINTAPI DPt0, [In, Out] ref DefSnap SnapPt);
        [DispId(1610809374)]
        public virtual extern void GetBoundingBox([In, Out] ref DoubleRECT Box);
        [DispId(1610809376)]
        public virtual extern bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);
        /// <summary>
        /// ConnectionPoints is a by-ref VBA Collection that the component can fill or replace.
        /// CheckReverseFirst is passed by value only.
        /// </summary>
        [DispId(1610809377)]
        public virtual extern void GetStartEndPoint([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection ConnectionPoints, [In] bool CheckReverseFirst);
    }
}
