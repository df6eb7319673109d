/*
 * Declares a COM dual interface through which managed code calls a label object built around an
 * FMEOFeature: set up, drawn or printed to a device context, marked, transformed, hit-tested and
 * snapped. Each method is an InternalCall stub, so the runtime forwards the call to the COM object
 * behind the interface, and the behaviour lives there. Most arguments are [In][Out] ref, so a
 * struct, number or interface passed in can come back changed. The only property, logFont1, is
 * split into a setter and a getter that share one dispatch id.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;

using FMEOBJECTSLib;
using VBA;
using LannezaDrawP;

namespace PrileRel
{
    /// <summary>
    /// ComImport with this Guid binds casts of COM objects to this interface. The TypeLibType flags
    /// mark it as hidden, dual, non-extensible and callable through IDispatch.
    /// </summary>
    [ComImport, Guid("D6FC3F09-2748-404A-A5E7-3A84EA015D99"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Label
    {
        /// <summary>
        /// The setter and the getter below share this DispId, and SpecialName marks both as
        /// accessors of one COM property. A renumbered id on either one would split the property in
        /// two.
        /// </summary>
        [DispId(1745027078)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_logFont1([In][Out] ref LOGFONT p0);  // args: p0: Ref->S

        /// <summary>
        /// Returns the LOGFONT struct by value, so editing the copy does not touch the label until
        /// it is passed back through set_logFont1.
        /// </summary>
        [DispId(1745027078)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        LOGFONT get_logFont1();  // args: ret: S

        /// <summary>
        /// Takes the feature by reference, so the callee can swap the caller's reference.
        /// FromLayerDraw is false when the argument is left out.
        /// </summary>
        [DispId(1610809355)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Init([In][Out][MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [In] bool FromLayerDraw = false);  // args: feature: Ref->Interface, FromLayerDraw: Optional|In

        /// <summary>
        /// hDC is a 32-bit int handle. Omitted flags take their DefaultParameterValue: DrawGraphic
        /// true, DrawLabel false, CheckBoundary true, EnableSizeFilter true, DrawShadow false,
        /// KeepOrientation true. ClassPattern is an In-only VBA Collection, and IDispatchConstant
        /// marks its default as a dispatch constant.
        /// </summary>
        [DispId(1610809357)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Draw([In][Out][MarshalAs(UnmanagedType.Interface)] ref View View1, [In][Out] ref int hDC, [In][Out][Optional][DefaultParameterValue(true)] ref bool DrawGraphic, [In][Out][Optional][DefaultParameterValue(false)] ref bool DrawLabel, [In][Out][Optional][DefaultParameterValue(true)] ref bool CheckBoundary, [In][Out][Optional][DefaultParameterValue(true)] ref bool EnableSizeFilter, [In][Out][Optional][DefaultParameterValue(false)] ref bool DrawShadow, [In][Out][Optional][DefaultParameterValue(true)] ref bool KeepOrientation, [In][Optional][MarshalAs(UnmanagedType.Interface)][IDispatchConstant] Collection ClassPattern);  // args: View1: Ref->Interface, hDC: Ref->I4, DrawGraphic: Optional|Ref->Boolean, DrawLabel: Optional|Ref->Boolean, CheckBoundary: Optional|Ref->Boolean, EnableSizeFilter: Optional|Ref->Boolean, DrawShadow: Optional|Ref->Boolean, KeepOrientation: Optional|Ref->Boolean, ClassPattern: Optional

        /// <summary>
        /// Same option defaults as Draw, except it has no CheckBoundary or DrawShadow. It adds a
        /// POINTAPI Offset, passed by reference.
        /// </summary>
        [DispId(1610809358)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void PrintObject([In][Out][MarshalAs(UnmanagedType.Interface)] ref View View1, [In][Out] ref int hDC, [In][Out] ref POINTAPI Offset, [In][Out][Optional][DefaultParameterValue(true)] ref bool DrawGraphic, [In][Out][Optional][DefaultParameterValue(false)] ref bool DrawLabel, [In][Out][Optional][DefaultParameterValue(true)] ref bool EnableSizeFilter, [In][Out][Optional][DefaultParameterValue(true)] ref bool KeepOrientation, [In][Optional][MarshalAs(UnmanagedType.Interface)][IDispatchConstant] Collection ClassPattern);  // args: View1: Ref->Interface, hDC: Ref->I4, Offset: Ref->S, DrawGraphic: Optional|Ref->Boolean, DrawLabel: Optional|Ref->Boolean, EnableSizeFilter: Optional|Ref->Boolean, KeepOrientation: Optional|Ref->Boolean, ClassPattern: Optional

        /// <summary>
        /// The marshaller turns each Array into a SAFEARRAY of VT_RECORD typed by
        /// SafeArrayUserDefinedSubType. dPoint must therefore hold DPOINTAPI elements and pPoint
        /// must hold POINTAPI elements. IsChild defaults to false.
        /// </summary>
        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetLabelToPointCoord([In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(DPOINTAPI))] ref Array dPoint, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(POINTAPI))] ref Array pPoint, [In] bool IsChild = false);  // args: dPoint: Ref->(Arr,S), pPoint: Ref->(Arr,S), IsChild: Optional|In

        /// <summary>
        /// Mark and UnMark take only the device context handle, by value.
        /// </summary>
        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Mark([In] int hDC);  // args: hDC

        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void UnMark([In] int hDC);  // args: hDC

        /// <summary>
        /// PreDelta and Delta are integer POINTAPI values passed by reference. MarkRotate,
        /// MarkShift and MarkScale below take double-precision DPOINTAPI values instead.
        /// </summary>
        [DispId(1610809362)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MarkMove([In] int hDC, [In][Out] ref POINTAPI PreDelta, [In][Out] ref POINTAPI Delta);  // args: hDC, PreDelta: Ref->S, Delta: Ref->S

        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MarkRotate([In] int hDC, [In][Out] ref DPOINTAPI BasePoint, [In] double Angle);  // args: hDC, BasePoint: Ref->S, Angle

        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MarkShift([In] int hDC, [In][Out] ref DPOINTAPI ShiftValue);  // args: hDC, ShiftValue: Ref->S

        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MarkScale([In] int hDC, [In][Out] ref DPOINTAPI Factor);  // args: hDC, Factor: Ref->S

        /// <summary>
        /// X and Y are passed by value as floats. Only HitDPt goes both ways, so it is the one
        /// argument that can carry a point back to the caller.
        /// </summary>
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool IsOnVertices([In] float X, [In] float Y, [In][Out] ref DPOINTAPI HitDPt);  // args: X, Y, HitDPt: Ref->S

        /// <summary>
        /// Unlike IsOnVertices, X and Y are passed by reference here, so the callee can overwrite
        /// the caller's coordinates.
        /// </summary>
        [DispId(1610809367)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool IsOnSegments([In][Out] ref float X, [In][Out] ref float Y);  // args: X: Ref->R4, Y: Ref->R4

        /// <summary>
        /// Move, Rotate and DoScale take DPOINTAPI doubles rather than the device-space POINTAPI
        /// used by the hit tests. Rotate gives its angle as Degree.
        /// </summary>
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Move([In][Out] ref DPOINTAPI Delta);  // args: Delta: Ref->S

        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Rotate([In][Out] ref DPOINTAPI Origin, [In] double Degree);  // args: Origin: Ref->S, Degree

        /// <summary>
        /// All four arguments are passed by reference, including the double RotateAngle, so any of
        /// them may differ after the call.
        /// </summary>
        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DoScale([In][Out] ref DPOINTAPI ShiftValue, [In][Out] ref DPOINTAPI BasePoint, [In][Out] ref double RotateAngle, [In][Out] ref DPOINTAPI ScaleFactor);  // args: ShiftValue: Ref->S, BasePoint: Ref->S, RotateAngle: Ref->R8, ScaleFactor: Ref->S

        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DrawVertices([In] int hDC, [In][Out] ref POINTAPI pPoint);  // args: hDC, pPoint: Ref->S

        /// <summary>
        /// IsEnveloped takes a RECT and IsHit takes a POINTAPI, both passed by reference. Each
        /// returns its answer as a bool.
        /// </summary>
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool IsEnveloped([In][Out] ref RECT Area);  // args: Area: Ref->S

        [DispId(1610809373)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool IsHit([In][Out] ref POINTAPI pt);  // args: pt: Ref->S

        /// <summary>
        /// Writes into the caller's DoubleRECT rather than returning a struct.
        /// </summary>
        [DispId(1610809374)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void GetBoundingBox([In][Out] ref DoubleRECT Box);  // args: Box: Ref->S

        /// <summary>
        /// The SnapHit methods share one shape: a DPOINTAPI query point and a DefSnap, both passed
        /// by reference, with a bool result. The DefSnap argument is where the callee can return
        /// snap data.
        /// </summary>
        [DispId(1610809376)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SnapHitVertex([In][Out] ref DPOINTAPI DPt, [In][Out] ref DefSnap SnapPt);  // args: DPt: Ref->S, SnapPt: Ref->S

        [DispId(1610809377)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SnapHitMidPoint([In][Out] ref DPOINTAPI DPt, [In][Out] ref DefSnap SnapPt);  // args: DPt: Ref->S, SnapPt: Ref->S

        [DispId(1610809378)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SnapHitNearPoint([In][Out] ref DPOINTAPI DPt, [In][Out] ref DefSnap SnapPt);  // args: DPt: Ref->S, SnapPt: Ref->S

        /// <summary>
        /// Takes a second point, DPt0, alongside DPt. It is the only SnapHit method with two
        /// points.
        /// </summary>
        [DispId(1610809379)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SnapHitOrthoPoint([In][Out] ref DPOINTAPI DPt, [In][Out] ref DPOINTAPI DPt0, [In][Out] ref DefSnap SnapPt);  // args: DPt: Ref->S, DPt0: Ref->S, SnapPt: Ref->S

        /// <summary>
        /// Both the query feature and the pipeline are interface references passed by reference.
        /// </summary>
        [DispId(1610809380)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool SearchObjectEx([In][Out][MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [In][Out][MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);  // args: QueryFeature: Ref->Interface, CliperPipeline: Ref->Interface
    }
}
