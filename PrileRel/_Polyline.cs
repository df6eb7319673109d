/*
 * Declares a hidden, dual COM interface for a polyline object. Its members have no managed body;
 * each call goes into the COM component through the vtable or through IDispatch using the listed
 * DispIds. Device contexts are passed as 32-bit ints, points as POINTAPI or double-precision
 * DPOINTAPI records, and areas as RECT or DoubleRECT. Most of these are passed by reference, so
 * the component can write results back into the caller's variables.
 */
namespace PrileRel
{
    using LannezaDrawP;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    /// <summary>
    /// ComImport with this Guid binds the interface to the existing COM type. Because it is dual,
    /// member order fixes the vtable slots, so reordering, inserting or removing members makes
    /// early-bound calls reach the wrong method.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("D6E9A3C7-C3C4-4C14-A95E-CB1CEF9088D0")]
    public interface _Polyline
    {
        /// <summary>
        /// InternalCall with the Runtime code type leaves the body to the CLR, which routes the
        /// call to the COM object. Both View1 and CompositeDraw are by reference, so the callee may
        /// change either one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030006)]
        bool CreateCompositeDraw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref DefCompositeDrawType CompositeDraw);
        /// <summary>
        /// When a caller omits the flags, they default to DrawGraphic true, DrawLabel false,
        /// CheckBoundary true, EnableSizeFilter true and DrawShadow false. ClassPattern is an
        /// optional VBA Collection, and with IDispatchConstant an omitted value is sent as a null
        /// dispatch pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030007)]
        void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [Optional, In, Out, DefaultParameterValue(true)] ref bool DrawGraphic, [Optional, In, Out, DefaultParameterValue(false)] ref bool DrawLabel, [Optional, In, Out, DefaultParameterValue(true)] ref bool CheckBoundary, [Optional, In, Out, DefaultParameterValue(true)] ref bool EnableSizeFilter, [Optional, In, Out, DefaultParameterValue(false)] ref bool DrawShadow, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// Follows the same pattern as Draw, but adds an Offset in integer POINTAPI coordinates and
        /// has no CheckBoundary or DrawShadow flag. Here hDC is passed by reference, unlike the
        /// by-value hDC of the Mark family below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030008)]
        void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref POINTAPI Offset, [Optional, In, Out, DefaultParameterValue(true)] ref bool DrawGraphic, [Optional, In, Out, DefaultParameterValue(false)] ref bool DrawLabel, [Optional, In, Out, DefaultParameterValue(true)] ref bool EnableSizeFilter, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] Collection ClassPattern);
        /// <summary>
        /// Mark, UnMark and the Mark variants take the device context by value. Their DPOINTAPI
        /// arguments are by reference, so the caller's copy can be altered.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030009)]
        void Mark([In] int hDC);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000a)]
        void UnMark([In] int hDC);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000b)]
        void MarkShift([In] int hDC, [In, Out] ref DPOINTAPI ShiftValue);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000c)]
        void MarkRotate([In] int hDC, [In, Out] ref DPOINTAPI BasePoint, [In] double Angle);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000d)]
        void MarkScale([In] int hDC, [In, Out] ref DPOINTAPI Factor);
        /// <summary>
        /// X and Y are single-precision floats passed by reference here. IsOnVertices below takes
        /// them by value and returns the hit point in HitDPt as doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000e)]
        bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000f)]
        void AddVertex([In, Out] ref DPOINTAPI AddPt);
        /// <summary>
        /// InsEntity is marshaled as a raw IDispatch pointer held in an object, so any dispatch
        /// object fits, and the callee may replace it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030010)]
        void AddNode([In, Out] ref DPOINTAPI AddPt, [In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object InsEntity);
        /// <summary>
        /// WhereExtend is a 16-bit short, so values outside -32768 to 32767 cannot be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030011)]
        void LineExtend([In, Out] ref short WhereExtend, [In, Out] ref DPOINTAPI CrossPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030012)]
        bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref DPOINTAPI HitDPt);
        /// <summary>
        /// PreDelta and Delta are integer POINTAPI offsets and Color is an int, all by reference.
        /// MarkHead is true when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030013)]
        void MarkEdit([In] int hDC, [In, Out] ref POINTAPI PreDelta, [In, Out] ref POINTAPI Delta, [In, Out] ref int Color, [Optional, In, Out, DefaultParameterValue(true)] ref bool MarkHead);
        /// <summary>
        /// Redraw is true when omitted, here and in DeleteVertex.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030014)]
        void MoveVertex([In, Out] ref DPOINTAPI NewDPt, [Optional, In, Out, DefaultParameterValue(true)] ref bool Redraw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030015)]
        void DeleteVertex([Optional, In, Out, DefaultParameterValue(true)] ref bool Redraw);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030016)]
        void Move([In, Out] ref DPOINTAPI Delta);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030017)]
        void Rotate([In, Out] ref DPOINTAPI Origin, [In] double Degree);
        /// <summary>
        /// Shift, base point, angle and scale factor all travel in one call by reference, where
        /// Move and Rotate each take a single transform.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030018)]
        void DoScale([In, Out] ref DPOINTAPI ShiftValue, [In, Out] ref DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref DPOINTAPI ScaleFactor);
        /// <summary>
        /// pPoint crosses as a SAFEARRAY of VT_RECORD elements typed as POINTAPI, so the Array must
        /// hold POINTAPI values. Because it is by reference, the component may return a different
        /// or resized array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030019)]
        void DrawVertices([In] int hDC, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(POINTAPI))] ref Array pPoint);
        /// <summary>
        /// Uses the same SAFEARRAY of POINTAPI as DrawVertices. IsChild is false when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001a)]
        void SetPolylineToPointArray([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(POINTAPI))] ref Array pPoint, [In] bool IsChild=false);
        /// <summary>
        /// feature is an FMEObjects feature passed by reference. FromLayerDraw is false when
        /// omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001b)]
        void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, [In] bool FromLayerDraw=false);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001c)]
        bool IsEnveloped([In, Out] ref RECT Area);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001d)]
        bool IsHit([In, Out] ref POINTAPI pt);
        /// <summary>
        /// These four getters return X and Y as separate doubles rather than a DPOINTAPI.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001e)]
        double GetStartPointX();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001f)]
        double GetStartPointY();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030020)]
        double GetEndPointX();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030021)]
        double GetEndPointY();
        /// <summary>
        /// The method returns void, so the result arrives only through the Box reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030022)]
        void GetBoundingBox([In, Out] ref DoubleRECT Box);
        /// <summary>
        /// Each SnapHit method takes the query point DPt and a DefSnap record by reference and
        /// returns a bool. SnapHitOrthoPoint also takes a second point, DPt0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030024)]
        bool SnapHitVertex([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030025)]
        bool SnapHitMidPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030026)]
        bool SnapHitNearPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DefSnap SnapPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030027)]
        bool SnapHitOrthoPoint([In, Out] ref DPOINTAPI DPt, [In, Out] ref DPOINTAPI DPt0, [In, Out] ref DefSnap SnapPt);
        /// <summary>
        /// Both the query feature and the pipeline are FMEObjects interfaces passed by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030028)]
        bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
        /// <summary>
        /// Returns void, so any output arrives through the ConnectionPoints collection reference,
        /// which the callee may fill or replace.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030029)]
        void GetStartEndPoint([In, Out, MarshalAs(UnmanagedType.Interface)] ref Collection ConnectionPoints, [In] bool CheckReverseFirst);
    }
}
