/*
 * Declares a COM-imported label class whose members are all extern and run inside the COM object,
 * reached by dispatch ID. A label is set up from a feature with Init. It is drawn or printed onto
 * a device context passed as an int handle. It can be marked, transformed, hit-tested and snapped.
 * Most arguments are passed by ref with In/Out marshaling, so the COM side may write values back
 * into the caller's variables.
 */
namespace PrileRel
{
    using FMEOBJECTSLib;
    using LannezaDrawP;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    /// <summary>
    /// With no generated class interface, callers reach members through the _Label and Label
    /// interfaces.
    /// </summary>
    [ComImport, Guid("18F3EEA1-A54F-4063-A292-2A9720F2666F"), ClassInterface(ClassInterfaceType.None)]
    public class LabelClass : _Label, Label
    {
        /// <summary>
        /// The setter and getter form one property: 1745027078 is 0x68030006, so both share a
        /// single dispatch ID.
        /// </summary>
        [SpecialName, DispId(1745027078)]
        public virtual extern void set_logFont1([In, Out] ref LOGFONT p0);
        [SpecialName, DispId(0x68030006)]
        public virtual extern LOGFONT get_logFont1();
        /// <summary>
        /// FromLayerDraw defaults to false when omitted; the feature reference is in/out, so the
        /// callee may replace it.
        /// </summary>
        [DispId(0x6003000b)]
        public virtual extern void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [In, Optional, DefaultParameterValue(false)] bool FromLayerDraw);
        /// <summary>
        /// Each flag is passed by ref with a default value. If ClassPattern is omitted,
        /// IDispatchConstant passes a dispatch wrapper around null.
        /// </summary>
        [DispId(0x6003000d)]
        public virtual extern void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, [In, Out, Optional, DefaultParameterValue(true)] ref bool KeepOrientation, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// Works like Draw but adds an Offset point and takes no CheckBoundary or DrawShadow flags.
        /// </summary>
        [DispId(0x6003000e)]
        public virtual extern void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref POINTAPI Offset, [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [In, Out, Optional, DefaultParameterValue(true)] ref bool KeepOrientation, [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// Both arrays cross as SAFEARRAYs of records, so their element types must be DPOINTAPI and
        /// POINTAPI; by ref, either may come back reallocated.
        /// </summary>
        [DispId(0x6003000f)]
        public virtual extern void SetLabelToPointCoord([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(DPOINTAPI))] ref Array dPoint, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(POINTAPI))] ref Array pPoint, [In, Optional, DefaultParameterValue(false)] bool IsChild);
        /// <summary>
        /// Unlike Draw, the marking methods take the device context handle by value.
        /// </summary>
        [DispId(0x60030010)]
        public virtual extern void Mark([In] int hDC);
        [DispId(0x60030011)]
        public virtual extern void UnMark([In] int hDC);
        [DispId(0x60030012)]
        public virtual extern void MarkMove([In] int hDC, [In, Out] ref POINTAPI PreDelta, [In, Out] ref POINTAPI Delta);
        [DispId(0x60030013)]
        public virtual extern void MarkRotate([In] int hDC, [In, Out] ref DPOINTAPI BasePoint, [In] double Angle);
        [DispId(0x60030014)]
        public virtual extern void MarkShift([In] int hDC, [In, Out] ref DPOINTAPI ShiftValue);
        [DispId(0x60030015)]
        public virtual extern void MarkScale([In] int hDC, [In, Out] ref DPOINTAPI Factor);
        /// <summary>
        /// The point is passed by value and the hit location comes back in HitDPt. IsOnSegments
        /// instead takes X and Y by ref, so it may rewrite them.
        /// </summary>
        [DispId(0x60030016)]
        public virtual extern bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref DPOINTAPI HitDPt);
        [DispId(0x60030017)]
        public virtual extern bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        [DispId(0x60030018)]
        public virtual extern void Move([In, Out] ref DPOINTAPI Delta);
        [DispId(0x60030019)]
        public virtual extern void Rotate([In, Out] ref DPOINTAPI Origin, [In] double Degree);
        /// <summary>
        /// Shift, base point, angle and scale factor all travel in one call as in/out values.
        /// </summary>
        [DispId(0x6003001a)]
        public virtual extern void DoScale([In, Out] ref DPOINTAPI ShiftValue, [In, Out] ref DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref DPOINTAPI ScaleFactor);
        [DispId(0x6003001b)]
        public virtual extern void DrawVertices([In] int hDC, [In, Out] ref POINTAPI pPoint);
        [DispId(0x6003001c)]
        public virtual extern bool IsEnveloped([In, Out] ref RECT Area);
        [DispId(0x6003001d)]
        public virtual extern bool IsHit([In, Out] ref POINTAPI pt);
        /// <summary>
        /// The box is returned through the ref argument rather than as a return value.
        /// </summary>
        [DispId(0x6003001e)]
        public virtual extern void GetBoundingBox([In, Out] ref DoubleRECT Box);
        /// <summary>
        /// Each snap test returns a bool and may write into SnapPt. The ortho variant also takes a
        /// second point, DPt0.
        /// </summary>
        [DispId(0x60030020)]
        public virtual extern bool SnapHitVertex([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [DispId(0x60030021)]
        public virtual extern bool SnapHitMidPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [DispId(0x60030022)]
        public virtual extern bool SnapHitNearPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [DispId(0x60030023)]
        public virtual extern bool SnapHitOrthoPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DPOINTAPI DPt0, [In, Out] ref DefSnap SnapPt);
        [DispId(0x60030024)]
        public virtual extern bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);
    }
}
