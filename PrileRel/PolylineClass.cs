#pragma warning disable 1699

namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Class PolylineClass
    /// </summary>
    [ComImport()]
    [Guid("E9DBBC88-75DC-41CA-ADEC-4911B0C830C3")]
    [ClassInterface(ClassInterfaceType.None)]
    public class PolylineClass : _Polyline, Polyline
    {
        
        /// <summary>
        /// Function CreateCompositeDraw
        /// </summary>
        /// <param name="View1">Dim View1 As View</param>
        /// <param name="CompositeDraw">Dim CompositeDraw As DefCompositeDrawType</param>
        /// <returns>Boolean</returns>
        [DispId(1610809350)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CreateCompositeDraw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref LannezaDrawP.DefCompositeDrawType CompositeDraw);
        
        /// <summary>
        /// Sub Draw
        /// </summary>
        /// <param name="View1">Dim View1 As View</param>
        /// <param name="hDC">Dim hDC As Long</param>
        /// <param name="DrawGraphic">Dim DrawGraphic As Boolean</param>
        /// <param name="DrawLabel">Dim DrawLabel As Boolean</param>
        /// <param name="CheckBoundary">Dim CheckBoundary As Boolean</param>
        /// <param name="EnableSizeFilter">Dim EnableSizeFilter As Boolean</param>
        /// <param name="DrawShadow">Dim DrawShadow As Boolean</param>
        /// <param name="ClassPattern">Dim ClassPattern As Collection</param>
        [DispId(1610809351)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Draw([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [Optional, DefaultParameterValue(true), In, Out] ref bool DrawGraphic, [Optional, DefaultParameterValue(false), In, Out] ref bool DrawLabel, [Optional, DefaultParameterValue(true), In, Out] ref bool CheckBoundary, [Optional, DefaultParameterValue(true), In, Out] ref bool EnableSizeFilter, [Optional, DefaultParameterValue(false), In, Out] ref bool DrawShadow, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        
        /// <summary>
        /// Sub PrintObject
        /// </summary>
        /// <param name="View1">Dim View1 As View</param>
        /// <param name="hDC">Dim hDC As Long</param>
        /// <param name="Offset">Dim Offset As POINTAPI</param>
        /// <param name="DrawGraphic">Dim DrawGraphic As Boolean</param>
        /// <param name="DrawLabel">Dim DrawLabel As Boolean</param>
        /// <param name="EnableSizeFilter">Dim EnableSizeFilter As Boolean</param>
        /// <param name="ClassPattern">Dim ClassPattern As Collection</param>
        [DispId(1610809352)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PrintObject([In, Out, MarshalAs(UnmanagedType.Interface)] ref View View1, [In, Out] ref int hDC, [In, Out] ref LannezaDrawP.POINTAPI Offset, [Optional, DefaultParameterValue(true), In, Out] ref bool DrawGraphic, [Optional, DefaultParameterValue(false), In, Out] ref bool DrawLabel, [Optional, DefaultParameterValue(true), In, Out] ref bool EnableSizeFilter, [Optional, In, MarshalAs(UnmanagedType.Interface), IDispatchConstant] VBA.Collection ClassPattern);
        
        /// <summary>
        /// Sub Mark
        /// </summary>
        /// <param name="hDC">Dim hDC As Long</param>
        [DispId(1610809353)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Mark([In] int hDC);
        
        /// <summary>
        /// Sub UnMark
        /// </summary>
        /// <param name="hDC">Dim hDC As Long</param>
        [DispId(1610809354)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UnMark([In] int hDC);
        
        /// <summary>
        /// Sub MarkShift
        /// </summary>
        /// <param name="hDC">Dim hDC As Long</param>
        /// <param name="ShiftValue">Dim ShiftValue As DPOINTAPI</param>
        [DispId(1610809355)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkShift([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue);
        
        /// <summary>
        /// Sub MarkRotate
        /// </summary>
        /// <param name="hDC">Dim hDC As Long</param>
        /// <param name="BasePoint">Dim BasePoint As DPOINTAPI</param>
        /// <param name="Angle">Dim Angle As Double</param>
        [DispId(1610809356)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkRotate([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In] double Angle);
        
        /// <summary>
        /// Sub MarkScale
        /// </summary>
        /// <param name="hDC">Dim hDC As Long</param>
        /// <param name="Factor">Dim Factor As DPOINTAPI</param>
        [DispId(1610809357)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkScale([In] int hDC, [In, Out] ref LannezaDrawP.DPOINTAPI Factor);
        
        /// <summary>
        /// Function IsOnSegments
        /// </summary>
        /// <param name="X">Dim X As Single</param>
        /// <param name="Y">Dim Y As Single</param>
        /// <returns>Boolean</returns>
        [DispId(1610809358)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsOnSegments([In, Out] ref float X, [In, Out] ref float Y);
        
        /// <summary>
        /// Sub AddVertex
        /// </summary>
        /// <param name="AddPt">Dim AddPt As DPOINTAPI</param>
        [DispId(1610809359)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddVertex([In, Out] ref LannezaDrawP.DPOINTAPI AddPt);
        
        /// <summary>
        /// Sub AddNode
        /// </summary>
        /// <param name="AddPt">Dim AddPt As DPOINTAPI</param>
        [DispId(1610809360)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddNode([In, Out] ref LannezaDrawP.DPOINTAPI AddPt, [In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object InsEntity);
        
        /// <summary>
        /// Sub LineExtend
        /// </summary>
        /// <param name="WhereExtend">Dim WhereExtend As Byte</param>
        /// <param name="CrossPt">Dim CrossPt As DPOINTAPI</param>
        [DispId(1610809361)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void LineExtend([In, Out] ref short WhereExtend, [In, Out] ref LannezaDrawP.DPOINTAPI CrossPt);
        
        /// <summary>
        /// Function IsOnVertices
        /// </summary>
        /// <param name="X">Dim X As Single</param>
        /// <param name="Y">Dim Y As Single</param>
        /// <param name="HitDPt">Dim HitDPt As DPOINTAPI</param>
        /// <returns>Boolean</returns>
        [DispId(1610809362)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsOnVertices([In] float X, [In] float Y, [In, Out] ref LannezaDrawP.DPOINTAPI HitDPt);
        
        /// <summary>
        /// Sub MarkEdit
        /// </summary>
        /// <param name="hDC">Dim hDC As Long</param>
        /// <param name="PreDelta">Dim PreDelta As POINTAPI</param>
        /// <param name="Delta">Dim Delta As POINTAPI</param>
        /// <param name="Color">Dim Color As Long</param>
        /// <param name="MarkHead">Dim MarkHead As Boolean</param>
        [DispId(1610809363)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MarkEdit([In] int hDC, [In, Out] ref LannezaDrawP.POINTAPI PreDelta, [In, Out] ref LannezaDrawP.POINTAPI Delta, [In, Out] ref int Color, [Optional, DefaultParameterValue(true), In, Out] ref bool MarkHead);
        
        /// <summary>
        /// Sub MoveVertex
        /// </summary>
        /// <param name="NewDPt">Dim NewDPt As DPOINTAPI</param>
        /// <param name="Redraw">Dim Redraw As Boolean</param>
        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MoveVertex([In, Out] ref LannezaDrawP.DPOINTAPI NewDPt, [Optional, DefaultParameterValue(true), In, Out] ref bool Redraw);
        
        /// <summary>
        /// Sub DeleteVertex
        /// </summary>
        /// <param name="Redraw">Dim Redraw As Boolean</param>
        [DispId(1610809365)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeleteVertex([Optional, DefaultParameterValue(true), In, Out] ref bool Redraw);
        
        /// <summary>
        /// Sub Move
        /// </summary>
        /// <param name="Delta">Dim Delta As DPOINTAPI</param>
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In, Out] ref LannezaDrawP.DPOINTAPI Delta);
        
        /// <summary>
        /// Sub Rotate
        /// </summary>
        /// <param name="Origin">Dim Origin As DPOINTAPI</param>
        /// <param name="Degree">Dim Degree As Double</param>
        [DispId(1610809367)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Rotate([In, Out] ref LannezaDrawP.DPOINTAPI Origin, [In] double Degree);
        
        /// <summary>
        /// Sub DoScale
        /// </summary>
        /// <param name="ShiftValue">Dim ShiftValue As DPOINTAPI</param>
        /// <param name="BasePoint">Dim BasePoint As DPOINTAPI</param>
        /// <param name="RotateAngle">Dim RotateAngle As Double</param>
        /// <param name="ScaleFactor">Dim ScaleFactor As DPOINTAPI</param>
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DoScale([In, Out] ref LannezaDrawP.DPOINTAPI ShiftValue, [In, Out] ref LannezaDrawP.DPOINTAPI BasePoint, [In, Out] ref double RotateAngle, [In, Out] ref LannezaDrawP.DPOINTAPI ScaleFactor);
        
        /// <summary>
        /// Sub DrawVertices
        /// </summary>
        /// <param name="hDC">Dim hDC As Long</param>
        /// <param name="pPoint">Dim pPoint() As POINTAPI</param>
        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DrawVertices([In] int hDC, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.POINTAPI))] ref System.Array pPoint);
        
        /// <summary>
        /// Sub SetPolylineToPointArray
        /// </summary>
        /// <param name="pPoint">Dim pPoint() As POINTAPI</param>
        /// <param name="IsChild">Dim IsChild As Boolean</param>
        [DispId(1610809370)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetPolylineToPointArray([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(LannezaDrawP.POINTAPI))] ref System.Array pPoint, [In, Optional, DefaultParameterValue(false)] bool IsChild);
        
        /// <summary>
        /// Sub Init
        /// </summary>
        /// <param name="feature">Dim feature As FMEOFeature</param>
        /// <param name="FromLayerDraw">Dim FromLayerDraw As Boolean</param>
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Init([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature feature, [In, Optional, DefaultParameterValue(false)] bool FromLayerDraw);
        
        /// <summary>
        /// Function IsEnveloped
        /// </summary>
        /// <param name="Area">Dim Area As RECT</param>
        /// <returns>Boolean</returns>
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEnveloped([In, Out] ref LannezaDrawP.RECT Area);
        
        /// <summary>
        /// Function IsHit
        /// </summary>
        /// <param name="pt">Dim pt As POINTAPI</param>
        /// <returns>Boolean</returns>
        [DispId(1610809373)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsHit([In, Out] ref LannezaDrawP.POINTAPI pt);
        
        /// <summary>
        /// Function GetStartPointX
        /// </summary>
        /// <returns>Double</returns>
        [DispId(1610809374)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double GetStartPointX();
        
        /// <summary>
        /// Function GetStartPointY
        /// </summary>
        /// <returns>Double</returns>
        [DispId(1610809375)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double GetStartPointY();
        
        /// <summary>
        /// Function GetEndPointX
        /// </summary>
        /// <returns>Double</returns>
        [DispId(1610809376)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double GetEndPointX();
        
        /// <summary>
        /// Function GetEndPointY
        /// </summary>
        /// <returns>Double</returns>
        [DispId(1610809377)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double GetEndPointY();
        
        /// <summary>
        /// Sub GetBoundingBox
        /// </summary>
        /// <param name="Box">Dim Box As DoubleRECT</param>
        [DispId(1610809378)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetBoundingBox([In, Out] ref LannezaDrawP.DoubleRECT Box);
        
        /// <summary>
        /// Function SnapHitVertex
        /// </summary>
        /// <param name="DPt">Dim DPt As DPOINTAPI</param>
        /// <param name="SnapPt">Dim SnapPt As DefSnap</param>
        /// <returns>Boolean</returns>
        [DispId(1610809380)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitVertex([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Function SnapHitMidPoint
        /// </summary>
        /// <param name="DPt">Dim DPt As DPOINTAPI</param>
        /// <param name="SnapPt">Dim SnapPt As DefSnap</param>
        /// <returns>Boolean</returns>
        [DispId(1610809381)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitMidPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Function SnapHitNearPoint
        /// </summary>
        /// <param name="DPt">Dim DPt As DPOINTAPI</param>
        /// <param name="SnapPt">Dim SnapPt As DefSnap</param>
        /// <returns>Boolean</returns>
        [DispId(1610809382)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitNearPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Function SnapHitOrthoPoint
        /// </summary>
        /// <param name="DPt">Dim DPt As DPOINTAPI</param>
        /// <param name="DPt0">Dim DPt0 As DPOINTAPI</param>
        /// <param name="SnapPt">Dim SnapPt As DefSnap</param>
        /// <returns>Boolean</returns>
        [DispId(1610809383)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SnapHitOrthoPoint([In, Out] ref LannezaDrawP.DPOINTAPI DPt, [In, Out] ref LannezaDrawP.DPOINTAPI DPt0, [In, Out] ref LannezaDrawP.DefSnap SnapPt);
        
        /// <summary>
        /// Function SearchObjectEx
        /// </summary>
        /// <param name="QueryFeature">Dim QueryFeature As FMEOFeature</param>
        /// <param name="CliperPipeline">Dim CliperPipeline As FMEOPipeline</param>
        /// <returns>Boolean</returns>
        [DispId(1610809384)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool SearchObjectEx([In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOFeature QueryFeature, [In, Out, MarshalAs(UnmanagedType.Interface)] ref FMEOBJECTSLib.FMEOPipeline CliperPipeline);
        
        /// <summary>
        /// Sub GetStartEndPoint
        /// </summary>
        /// <param name="ConnectionPoints">Dim ConnectionPoints As Collection</param>
        /// <param name="CheckReverseFirst">Dim CheckReverseFirst As Boolean</param>
        [DispId(1610809385)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetStartEndPoint([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBA.Collection ConnectionPoints, [In] bool CheckReverseFirst);
    }
}
