/*
 * Declares the creatable COM class for donut objects: new DonutClass() creates the registered
 * component for the class Guid, and every extern member is carried out by that object. The members
 * cover drawing on a device context (Draw, PrintObject, DrawVertices) and Mark calls that take the
 * same device context. They also cover moving, rotating and scaling the geometry, adding, moving
 * and deleting vertices, hit and snap tests, and setup from a feature through Init. Most arguments
 * are [In, Out] by ref, so the component can write back into the caller's variables, including the
 * View and feature references. The DispIds here differ from those of same-named members on the
 * other shape classes.
 */
namespace PrileRel {
    
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Creatable COM class wrapper. ClassInterfaceType.None means no class interface is generated,
    /// so clients must work through _Donut/Donut.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A7A35D6B-69FA-4ED3-93CB-F175E942FCDF")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class DonutClass : _Donut, Donut {
        
        /// <summary>
        /// Every member is extern and InternalCall, which means the runtime routes the call to the
        /// COM object. The attributes must mirror _Donut exactly, or calls through the class and
        /// through the interface will disagree.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        public virtual extern void Draw(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                    ref View View1, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    ref int hDC, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                    ref bool DrawGraphic, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)]
                    ref bool DrawLabel, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                    ref bool CheckBoundary, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                    ref bool EnableSizeFilter, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)]
                    ref bool DrawShadow, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                    [System.Runtime.CompilerServices.IDispatchConstantAttribute()]
                    VBA.Collection ClassPattern);
        
        /// <summary>
        /// Declared with DispId 1610809351 to match _Donut.PrintObject.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        public virtual extern void PrintObject(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                            ref View View1, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref int hDC, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.POINTAPI Offset, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.OptionalAttribute()]
                            [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                            ref bool DrawGraphic, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.OptionalAttribute()]
                            [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)]
                            ref bool DrawLabel, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.OptionalAttribute()]
                            [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                            ref bool EnableSizeFilter, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OptionalAttribute()]
                            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                            [System.Runtime.CompilerServices.IDispatchConstantAttribute()]
                            VBA.Collection ClassPattern);
        
        /// <summary>
        /// The SAFEARRAY record type here must stay the same as in the interface declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        public virtual extern void DrawVertices(
                            [System.Runtime.InteropServices.InAttribute()]
                            int hDC, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.POINTAPI))]
                            ref System.Array pPoint);
        
        /// <summary>
        /// Mark takes only the device context, passed in by value as a 32-bit int, and returns
        /// nothing. Its DispId 1610809353 differs from Mark on CompoundClass (1610809352) and on
        /// ArcClass (1610809354). The numbering belongs to each class's own interface, so a
        /// declaration copied from a sibling class needs its DispId rechecked against _Donut.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        public virtual extern void Mark(
                    [System.Runtime.InteropServices.InAttribute()]
                    int hDC);
        
        /// <summary>
        /// Both deltas are POINTAPI records passed [In, Out] by ref, so the component reads them
        /// and may write values back into the caller's variables. The hDC goes in by value only.
        /// DispId 1610809354 matches CompoundClass.MarkMove; several of the low numbers, Draw to
        /// DoScale apart from Mark and UnMark, are shared by the two classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        public virtual extern void MarkMove(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.POINTAPI PreDelta, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.POINTAPI Delta);
        
        /// <summary>
        /// Delta is a DPOINTAPI, not the POINTAPI used by MarkMove and IsHit, so the move is given
        /// in a different record type from those calls. It is [In, Out] by ref and may come back
        /// changed. DispId 1610809355 matches CompoundClass.Move, but ArcClass.Move uses
        /// 1610809364.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809355)]
        public virtual extern void Move(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    ref LannezaDrawP.DPOINTAPI Delta);
        
        /// <summary>
        /// Origin goes by ref and may be written back, while Degree is an [In] double passed by
        /// value, so only the origin can come back changed. The same pair appears on
        /// CompoundClass.Rotate under the same DispId 1610809356 and on ArcClass.Rotate under
        /// 1610809365.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809356)]
        public virtual extern void Rotate(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    ref LannezaDrawP.DPOINTAPI Origin, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double Degree);
        
        /// <summary>
        /// All four values are [In, Out] by ref: three DPOINTAPI records and the RotateAngle
        /// double. Any of them can therefore hold a different value after the call, so a caller
        /// that needs the inputs again should keep copies. The order shift, base point, angle,
        /// scale factor must stay as declared, because COM arguments are matched by position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809357)]
        public virtual extern void DoScale(
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI ShiftValue, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI BasePoint, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref double RotateAngle, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI ScaleFactor);
        
        /// <summary>
        /// UnMark takes the same single hDC as Mark but sits at DispId 1610809358, after DoScale.
        /// On CompoundClass it sits next to Mark, with Mark at 1610809352 and UnMark at 1610809353.
        /// Each number has to be taken from _Donut and cannot be inferred from a sibling class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809358)]
        public virtual extern void UnMark(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC);
        
        /// <summary>
        /// Unlike the interface, the default here is a C# default value, so early-bound C# calls
        /// may omit FromLayerDraw and it will be false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809359)]
        public virtual extern void Init(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                    ref FMEOBJECTSLib.FMEOFeature feature, 
                    [System.Runtime.InteropServices.InAttribute()]
                    bool FromLayerDraw = false);
        
        /// <summary>
        /// Returns a bool marshaled by default, so the value still travels as VARIANT_BOOL through
        /// the interface vtable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809360)]
        public virtual extern bool IsEnveloped(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.RECT Area);
        
        /// <summary>
        /// pt is a POINTAPI passed [In, Out] by ref; the bool result is the answer, and pt may also
        /// come back changed. CompoundClass and ArcClass declare the same signature under DispIds
        /// 1610809360 and 1610809369, against 1610809361 here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809361)]
        public virtual extern bool IsHit(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    ref LannezaDrawP.POINTAPI pt);
        
        /// <summary>
        /// X and Y are single-precision values passed in by value, so they cannot change, while
        /// HitDPt is by ref and receives a DPOINTAPI from the component. IsOnSegments does the
        /// reverse: there the coordinates are by ref. DispId 1610809362 is one below
        /// CompoundClass's 1610809363 for the same method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809362)]
        public virtual extern bool IsOnVertices(
                            [System.Runtime.InteropServices.InAttribute()]
                            float X, 
                            [System.Runtime.InteropServices.InAttribute()]
                            float Y, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DPOINTAPI HitDPt);
        
        /// <summary>
        /// Unlike IsOnVertices, X and Y travel [In, Out] by ref, so the component can write values
        /// back into the caller's floats, and no separate output point is given. The result is the
        /// bool. DispId 1610809363 here; CompoundClass uses 1610809364 and ArcClass 1610809359.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809363)]
        public virtual extern bool IsOnSegments(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref float X, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref float Y);
        
        /// <summary>
        /// Takes the device context by value and four by-ref values: two POINTAPI deltas, a Color
        /// int and the optional MarkHead flag, whose metadata default is true. Color is by ref too,
        /// so the component can write a value back into it. The signature matches
        /// CompoundClass.MarkEdit and ArcClass.MarkEdit, but the DispIds differ: 1610809364 here,
        /// 1610809365 and 1610809363 there.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809364)]
        public virtual extern void MarkEdit(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.POINTAPI PreDelta, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.POINTAPI Delta, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref int Color, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        [System.Runtime.InteropServices.OptionalAttribute()]
                        [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                        ref bool MarkHead);
        
        /// <summary>
        /// MarkShift, MarkRotate and MarkScale each take the hDC by value and a by-ref DPOINTAPI;
        /// only MarkRotate adds a by-value double. Their DispIds run 1610809365 to 1610809367 in
        /// shift, rotate, scale order here. CompoundClass runs rotate, shift, scale from 1610809366
        /// to 1610809368, and ArcClass runs rotate, scale, shift, so the three cannot be matched by
        /// position across classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809365)]
        public virtual extern void MarkShift(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI ShiftValue);
        
        /// <summary>
        /// BasePoint can come back changed because it is by ref; Angle cannot, being an [In]
        /// double. DispId 1610809366 is the same number CompoundClass.MarkRotate uses, although the
        /// neighbouring MarkShift and MarkScale numbers differ between the two classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809366)]
        public virtual extern void MarkRotate(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI BasePoint, 
                        [System.Runtime.InteropServices.InAttribute()]
                        double Angle);
        
        /// <summary>
        /// Factor is one DPOINTAPI record, by ref, so it may be written back by the call. DispId
        /// 1610809367 here, 1610809368 on CompoundClass and 1610809356 on ArcClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809367)]
        public virtual extern void MarkScale(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI Factor);
        
        /// <summary>
        /// NewDPt and Redraw are both [In, Out] by ref. Redraw is optional with a metadata default
        /// of true, and because it is by ref the component can also change the caller's flag.
        /// DispId 1610809368 here, against 1610809369 on CompoundClass and 1610809362 on ArcClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809368)]
        public virtual extern void MoveVertex(
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI NewDPt, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        [System.Runtime.InteropServices.OptionalAttribute()]
                        [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                        ref bool Redraw);
        
        /// <summary>
        /// The only argument is the optional Redraw flag, by ref with a metadata default of true;
        /// no vertex index or point is passed. DispId 1610809369 here, against 1610809370 on
        /// CompoundClass and 1610809361 on ArcClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809369)]
        public virtual extern void DeleteVertex(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.OptionalAttribute()]
                            [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                            ref bool Redraw);
        
        /// <summary>
        /// AddPt is a DPOINTAPI by ref, so the component may write back into the caller's point.
        /// ArcClass declares no AddVertex, while CompoundClass does under 1610809371, so a member
        /// present on one shape class cannot be assumed on another.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809370)]
        public virtual extern void AddVertex(
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI AddPt);
        
        /// <summary>
        /// Box is a DoubleRECT passed [In, Out] by ref, and with a void return the result comes
        /// back only through it. Whatever Box held before the call is sent in as well. DispId
        /// 1610809371 here, 1610809361 on CompoundClass and 1610809374 on ArcClass.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809371)]
        public virtual extern void GetBoundingBox(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DoubleRECT Box);
        
        /// <summary>
        /// DispId 1610809373 follows GetBoundingBox at 1610809371. Each value must match _Donut,
        /// not just follow the previous one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809373)]
        public virtual extern bool SnapHitVertex(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DPOINTAPI DPt, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// The snap methods share one shape: a DPOINTAPI and a DefSnap record, both by ref, and a
        /// bool result; the ortho variant adds a second point. Both records can come back changed,
        /// so DPt may be overwritten by the call. DispIds 1610809373 to 1610809376 run vertex, mid,
        /// near, ortho here, one above CompoundClass's 1610809372 to 1610809375.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809374)]
        public virtual extern bool SnapHitMidPoint(
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DPOINTAPI DPt, 
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Same argument shape as SnapHitMidPoint, with DPOINTAPI and DefSnap both by ref. In
        /// metadata the two differ only by name and DispId, 1610809375 here against 1610809374, so
        /// each number must stay with its own method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809375)]
        public virtual extern bool SnapHitNearPoint(
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DPOINTAPI DPt, 
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// DPt0 sits between DPt and SnapPt and is by ref like them, so three records may change in
        /// one call. The parameter order DPt, DPt0, SnapPt matches CompoundClass and ArcClass,
        /// which declare this method under 1610809375 and 1610809373.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809376)]
        public virtual extern bool SnapHitOrthoPoint(
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DPOINTAPI DPt, 
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DPOINTAPI DPt0, 
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// The pipeline and query feature references can come back replaced, as in the interface
        /// declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809377)]
        public virtual extern bool SearchObjectEx(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                            ref FMEOBJECTSLib.FMEOFeature QueryFeature, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                            ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
    }
}
