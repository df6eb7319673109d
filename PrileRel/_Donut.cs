/*
 * Declares the managed side of a dual COM interface, identified by its GUID, through which .NET
 * code calls an existing COM object. Its members cover drawing to a device context, printing with
 * an offset, marking, moving, rotating and scaling, vertex editing, hit and snap tests, and a
 * search that takes FME feature and pipeline objects. The runtime supplies no body for any member.
 * Early-bound calls go through the COM vtable in the order the members are declared here, while
 * late-bound calls go through IDispatch using each member's DispId. Many parameters are in/out by
 * reference, so any value the COM side writes into them replaces the caller's variable when the
 * call returns.
 */
namespace PrileRel {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this GUID maps the interface onto the COM side's IID, and a cast of a COM
    /// object to this interface throws InvalidCastException if the object does not expose that IID.
    /// InterfaceIsDual allows both vtable and IDispatch calls. TypeLibType 4288 combines the dual,
    /// non-extensible and dispatchable flags. Because vtable slots follow declaration order,
    /// adding, removing or reordering members shifts every later slot and makes calls reach the
    /// wrong COM method.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("07EAA2D6-587B-4A1A-864E-2BE88889EFA1")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface _Donut {
        
        /// <summary>
        /// View1 and hDC have no defaults and must be supplied, with the device-context handle
        /// carried as an int. The five flags are optional: DrawGraphic defaults to true, DrawLabel
        /// to false, CheckBoundary to true, EnableSizeFilter to true and DrawShadow to false.
        /// Because each flag is an in/out ref, the COM side may write them back. ClassPattern is
        /// in-only and marshaled as an interface pointer, and IDispatchConstant marks its omitted
        /// default as a dispatch constant.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        void Draw(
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
        /// PrintObject shares View1, hDC, DrawGraphic (default true), DrawLabel (default false),
        /// EnableSizeFilter (default true) and ClassPattern with Draw. It inserts a required
        /// by-reference Offset after hDC and has no CheckBoundary or DrawShadow flag. Positional
        /// argument lists written for Draw therefore do not line up here. For example, Draw's third
        /// argument is DrawGraphic, but PrintObject's third argument is Offset.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        void PrintObject(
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
        /// Unlike Draw, this member takes hDC by value as in-only, so the caller's handle variable
        /// is never written back. pPoint is marshaled as a SAFEARRAY of VT_RECORD elements whose
        /// record type is LannezaDrawP.POINTAPI, so the array must hold that struct type. Because
        /// the array is passed as an in/out ref, the COM side can hand back a different array,
        /// which then replaces the caller's reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        void DrawVertices(
                            [System.Runtime.InteropServices.InAttribute()]
                            int hDC, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.POINTAPI))]
                            ref System.Array pPoint);
        
        /// <summary>
        /// Takes only the device-context handle, by value, so nothing flows back to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        void Mark(
                    [System.Runtime.InteropServices.InAttribute()]
                    int hDC);
        
        /// <summary>
        /// hDC goes in by value, while PreDelta and Delta are both in/out POINTAPI structs.
        /// Whatever the COM side leaves in either struct is copied back over the caller's copy when
        /// the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        void MarkMove(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.POINTAPI PreDelta, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.POINTAPI Delta);
        
        /// <summary>
        /// The offset here is a DPOINTAPI, which is a different struct from the POINTAPI that
        /// MarkMove takes. A delta held for MarkMove therefore cannot be passed here without
        /// conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809355)]
        void Move(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    ref LannezaDrawP.DPOINTAPI Delta);
        
        /// <summary>
        /// Origin is an in/out DPOINTAPI, while Degree is an in-only double passed by value, so
        /// only Origin can come back changed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809356)]
        void Rotate(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    ref LannezaDrawP.DPOINTAPI Origin, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double Degree);
        
        /// <summary>
        /// All four arguments are in/out refs with no defaults, so each must be supplied on every
        /// call. ShiftValue, BasePoint and ScaleFactor are DPOINTAPI structs, and RotateAngle is a
        /// double. Any of them may hold a different value after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809357)]
        void DoScale(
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
        /// Like Mark, takes only the device-context handle, by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809358)]
        void UnMark(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC);
        
        /// <summary>
        /// feature is passed by reference as an interface pointer, so the COM side can replace the
        /// FMEOFeature reference the caller holds. FromLayerDraw is an optional in-only bool that
        /// is false when omitted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809359)]
        void Init(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
                    ref FMEOBJECTSLib.FMEOFeature feature, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()]
                    [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)]
                    bool FromLayerDraw);
        
        /// <summary>
        /// The result travels as a VARIANT_BOOL, where COM true is -1 and false is 0, and the
        /// marshaler converts it to a .NET bool. Area is an in/out LannezaDrawP.RECT, which is an
        /// integer-named rectangle type distinct from the DoubleRECT that GetBoundingBox fills.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809360)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool IsEnveloped(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.RECT Area);
        
        /// <summary>
        /// pt is an in/out POINTAPI, and the result is converted from VARIANT_BOOL to bool as in
        /// IsEnveloped.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809361)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool IsHit(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    ref LannezaDrawP.POINTAPI pt);
        
        /// <summary>
        /// X and Y go in by value as floats. HitDPt is the only by-reference argument, so it is the
        /// only place where the COM side can hand a point back to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809362)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool IsOnVertices(
                            [System.Runtime.InteropServices.InAttribute()]
                            float X, 
                            [System.Runtime.InteropServices.InAttribute()]
                            float Y, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DPOINTAPI HitDPt);
        
        /// <summary>
        /// Unlike IsOnVertices, X and Y here are in/out float refs, so the COM side may overwrite
        /// the caller's coordinates. A caller that still needs the original values after the call
        /// should pass copies.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809363)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool IsOnSegments(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref float X, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref float Y);
        
        /// <summary>
        /// Takes the same hDC, PreDelta and Delta as MarkMove, plus an in/out Color int and an
        /// optional MarkHead flag that is true when omitted. Because both PreDelta and Delta are
        /// in/out, the caller's values may change after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809364)]
        void MarkEdit(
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
        /// ShiftValue is a DPOINTAPI, the same struct DoScale uses for its shift, rather than the
        /// POINTAPI that MarkMove and MarkEdit take.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809365)]
        void MarkShift(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI ShiftValue);
        
        /// <summary>
        /// BasePoint is an in/out DPOINTAPI and Angle is an in-only double, which is the same split
        /// between by-reference point and by-value angle that Rotate uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809366)]
        void MarkRotate(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI BasePoint, 
                        [System.Runtime.InteropServices.InAttribute()]
                        double Angle);
        
        /// <summary>
        /// Factor is a single in/out DPOINTAPI, which gives separate values per axis in one struct.
        /// It matches the type of DoScale's ScaleFactor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809367)]
        void MarkScale(
                        [System.Runtime.InteropServices.InAttribute()]
                        int hDC, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI Factor);
        
        /// <summary>
        /// NewDPt is a required in/out DPOINTAPI. Redraw is optional, is true when omitted, and is
        /// also an in/out ref.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809368)]
        void MoveVertex(
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI NewDPt, 
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        [System.Runtime.InteropServices.OptionalAttribute()]
                        [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                        ref bool Redraw);
        
        /// <summary>
        /// Takes no point or index, only the optional Redraw flag, which defaults to true as in
        /// MoveVertex.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809369)]
        void DeleteVertex(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            [System.Runtime.InteropServices.OptionalAttribute()]
                            [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)]
                            ref bool Redraw);
        
        /// <summary>
        /// AddPt is the only argument and is an in/out DPOINTAPI, so the caller's point may come
        /// back changed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809370)]
        void AddVertex(
                        [System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.OutAttribute()]
                        ref LannezaDrawP.DPOINTAPI AddPt);
        
        /// <summary>
        /// The method returns void, and the box is delivered by writing into the caller's in/out
        /// DoubleRECT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809371)]
        void GetBoundingBox(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DoubleRECT Box);
        
        /// <summary>
        /// SnapHitVertex, SnapHitMidPoint and SnapHitNearPoint share this shape: an in/out
        /// DPOINTAPI DPt, an in/out DefSnap SnapPt, and a VARIANT_BOOL result converted to bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809373)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool SnapHitVertex(
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DPOINTAPI DPt, 
                            [System.Runtime.InteropServices.InAttribute()]
                            [System.Runtime.InteropServices.OutAttribute()]
                            ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Has the same parameters and return conversion as SnapHitVertex, so the two are
        /// interchangeable at a call site apart from the method called.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809374)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool SnapHitMidPoint(
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DPOINTAPI DPt, 
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Has the same parameters and return conversion as SnapHitVertex and SnapHitMidPoint.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809375)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool SnapHitNearPoint(
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DPOINTAPI DPt, 
                                [System.Runtime.InteropServices.InAttribute()]
                                [System.Runtime.InteropServices.OutAttribute()]
                                ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Takes one more in/out DPOINTAPI, DPt0, than the other snap tests, and places it between
        /// DPt and SnapPt. SnapPt is therefore third here rather than second.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809376)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool SnapHitOrthoPoint(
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
        /// Both arguments are FME interface pointers passed by reference, so the COM side may
        /// replace either reference the caller holds. QueryFeature is an FMEOFeature and
        /// CliperPipeline is an FMEOPipeline, and the result is converted from VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809377)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VariantBool)]
        bool SearchObjectEx(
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
