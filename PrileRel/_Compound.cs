/*
 * Declares a COM interface whose methods all run inside the COM object, so none has a managed
 * body. The calls take a view, an int device-context handle, point, rectangle and scale
 * structures, and FME feature and pipeline objects, and cover drawing, printing, marking, moving,
 * rotating, scaling, hit-testing, vertex editing, snapping and searching. Because it is a
 * ComImport interface, the runtime binds each call to a slot in the object's method table by
 * declaration order, so members must not be reordered, inserted or removed.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using LannezaDrawP;
    using VBA;

    /// <summary>
    /// The Guid must equal the interface ID the COM object answers in QueryInterface, or casting a
    /// runtime object to this interface fails.
    /// </summary>
    [TypeLibType(((short)(4304)))]
    [Guid("6E16A51A-962E-4664-847E-727F1E1E0C12")]
    [ComImport()]
    public interface _Compound
    {
        
        /// <summary>
        /// Each In/Out ref argument is marshaled both ways, so the callee may overwrite the
        /// caller's variable. C# lets COM calls drop ref and the optional flags, which then take
        /// the listed defaults; an omitted ClassPattern is passed as a null dispatch constant.
        /// </summary>
        [DispId(1610809350)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Draw(
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, 
                    [In, Out] ref int hDC, 
                    [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, 
                    [In, Out, Optional, DefaultParameterValue(true)] ref bool CheckBoundary, 
                    [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, 
                    [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawShadow, 
                    [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant()] Collection ClassPattern);
        
        /// <summary>
        /// Same flag set as Draw without CheckBoundary and DrawShadow, plus a POINTAPI Offset
        /// passed by reference.
        /// </summary>
        [DispId(1610809351)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrintObject(
                            [In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, 
                            [In, Out] ref int hDC, 
                            [In, Out] ref POINTAPI Offset, 
                            [In, Out, Optional, DefaultParameterValue(true)] ref bool DrawGraphic, 
                            [In, Out, Optional, DefaultParameterValue(false)] ref bool DrawLabel, 
                            [In, Out, Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, 
                            [In, Optional, MarshalAs(UnmanagedType.Interface), IDispatchConstant()] Collection ClassPattern);
        
        /// <summary>
        /// The device-context handle is passed by value as a 32-bit int, so the callee cannot
        /// replace it.
        /// </summary>
        [DispId(1610809352)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Mark([In] int hDC);
        
        [DispId(1610809353)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void UnMark([In] int hDC);
        
        /// <summary>
        /// Both deltas are passed by reference, so either point may come back changed after the
        /// call.
        /// </summary>
        [DispId(1610809354)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkMove(
                        [In] int hDC, 
                        [In, Out] ref POINTAPI PreDelta, 
                        [In, Out] ref POINTAPI Delta);
        
        /// <summary>
        /// DPOINTAPI carries the double-precision counterpart of the integer POINTAPI used by the
        /// hDC-based methods.
        /// </summary>
        [DispId(1610809355)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, Out] ref DPOINTAPI Delta);
        
        /// <summary>
        /// Origin is passed by reference but Degree only by value.
        /// </summary>
        [DispId(1610809356)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate(
                    [In, Out] ref DPOINTAPI Origin, 
                    [In] double Degree);
        
        /// <summary>
        /// All four arguments are In/Out, so the shift, base point, angle and factors held by the
        /// caller can each be rewritten by the callee.
        /// </summary>
        [DispId(1610809357)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoScale(
                        [In, Out] ref DPOINTAPI ShiftValue, 
                        [In, Out] ref DPOINTAPI BasePoint, 
                        [In, Out] ref double RotateAngle, 
                        [In, Out] ref DPOINTAPI ScaleFactor);
        
        /// <summary>
        /// FromLayerDraw is a plain C# default, so leaving it out sends false.
        /// </summary>
        [DispId(1610809358)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Init(
                    [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, 
                    [In] bool FromLayerDraw = false);
        
        /// <summary>
        /// The RECT is passed by reference even though the result comes back as the bool return
        /// value.
        /// </summary>
        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsEnveloped([In, Out] ref RECT Area);
        
        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsHit([In, Out] ref POINTAPI pt);
        
        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetBoundingBox([In, Out] ref DoubleRECT Box);
        
        /// <summary>
        /// X and Y go in by value as floats; only HitDPt can carry a point back to the caller.
        /// </summary>
        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsOnVertices(
                            [In] float X, 
                            [In] float Y, 
                            [In, Out] ref DPOINTAPI HitDPt);
        
        /// <summary>
        /// X and Y are passed by reference, so on return they may hold coordinates set by the
        /// callee instead of the ones sent.
        /// </summary>
        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsOnSegments(
                            [In, Out] ref float X, 
                            [In, Out] ref float Y);
        
        /// <summary>
        /// Color and MarkHead are both In/Out; MarkHead defaults to true when omitted.
        /// </summary>
        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkEdit(
                        [In] int hDC, 
                        [In, Out] ref POINTAPI PreDelta, 
                        [In, Out] ref POINTAPI Delta, 
                        [In, Out] ref int Color, 
                        [In, Out, Optional, DefaultParameterValue(true)] ref bool MarkHead);
        
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkRotate(
                        [In] int hDC, 
                        [In, Out] ref DPOINTAPI BasePoint, 
                        [In] double Angle);
        
        [DispId(1610809367)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkShift(
                        [In] int hDC, 
                        [In, Out] ref DPOINTAPI ShiftValue);
        
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MarkScale(
                        [In] int hDC, 
                        [In, Out] ref DPOINTAPI Factor);
        
        /// <summary>
        /// Redraw defaults to true when omitted, as in DeleteVertex below.
        /// </summary>
        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MoveVertex(
                        [In, Out] ref DPOINTAPI NewDPt, 
                        [In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        
        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteVertex([In, Out, Optional, DefaultParameterValue(true)] ref bool Redraw);
        
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddVertex([In, Out] ref DPOINTAPI AddPt);
        
        /// <summary>
        /// Each SnapHit method returns a bool and takes a DefSnap by reference, which the callee
        /// may fill in.
        /// </summary>
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitVertex(
                            [In, Out] ref DPOINTAPI DPt, 
                            [In, Out] ref DefSnap SnapPt);
        
        [DispId(1610809373)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitMidPoint(
                                [In, Out] ref DPOINTAPI DPt, 
                                [In, Out] ref DefSnap SnapPt);
        
        [DispId(1610809374)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitNearPoint(
                                [In, Out] ref DPOINTAPI DPt, 
                                [In, Out] ref DefSnap SnapPt);
        
        /// <summary>
        /// Takes a second point, DPt0, beside DPt, unlike the other three SnapHit methods.
        /// </summary>
        [DispId(1610809375)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SnapHitOrthoPoint(
                                [In, Out] ref DPOINTAPI DPt, 
                                [In, Out] ref DPOINTAPI DPt0, 
                                [In, Out] ref DefSnap SnapPt);
        
        /// <summary>
        /// Both FME objects are passed as interface references by reference, so the callee may swap
        /// either reference for another object.
        /// </summary>
        [DispId(1610809376)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SearchObjectEx(
                            [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, 
                            [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
    }
}
