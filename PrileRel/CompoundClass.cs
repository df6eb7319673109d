/*
 * Exposes a COM coclass to .NET as a runtime-callable wrapper. Every member here is an extern
 * InternalCall method with no managed body, so each call is forwarded by the runtime to the COM
 * object created from the class GUID. The dispatch side identifies each call by its DispId. The
 * members cover drawing and printing, marking previews, geometric transforms, vertex editing, hit
 * and snap tests, and setup from an FMEOFeature. Any state these calls share lives in the COM
 * object, not in this class.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using VBA;
using LannezaDrawP;
using FMEOBJECTSLib;
using System.Collections;

namespace PrileRel {
/// <summary>
/// ComImport makes the runtime create the COM object by this GUID when the class is constructed.
/// ClassInterfaceType.None means no class interface is generated, so callers reach the members
/// through _Compound or Compound.
/// </summary>
[ ComImport ]
[ ClassInterface(ClassInterfaceType.None) ]
[ Guid("973DF8B5-EC99-4FD9-9CD4-8D66146189C3") ]
public class CompoundClass : _Compound, Compound {
  /// <summary>
  /// Optional parameters carry COM default values that apply when a late-bound caller omits them,
  /// for example DrawGraphic true and DrawShadow false. ClassPattern defaults to a null dispatch
  /// constant through IDispatchConstant.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809350) ]
  public virtual extern void Draw([MarshalAs(UnmanagedType.Interface)] ref View View1, ref int hDC, [Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [Optional, DefaultParameterValue(false)] ref bool DrawLabel, [Optional, DefaultParameterValue(true)] ref bool CheckBoundary, [Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [Optional, DefaultParameterValue(false)] ref bool DrawShadow, [Optional, MarshalAs(UnmanagedType.Interface)] [IDispatchConstant] Collection ClassPattern);

  /// <summary>
  /// Follows the same pattern as Draw but adds an Offset point and drops the CheckBoundary and
  /// DrawShadow flags. The flags are ref, so the COM side may write values back into the caller's
  /// variables.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809351) ]
  public virtual extern void PrintObject([MarshalAs(UnmanagedType.Interface)] ref View View1, ref int hDC, ref LannezaDrawP.POINTAPI Offset, [Optional, DefaultParameterValue(true)] ref bool DrawGraphic, [Optional, DefaultParameterValue(false)] ref bool DrawLabel, [Optional, DefaultParameterValue(true)] ref bool EnableSizeFilter, [Optional, MarshalAs(UnmanagedType.Interface)] [IDispatchConstant] Collection ClassPattern);

  /// <summary>
  /// InAttribute marks the handle as copied in only, with nothing marshaled back. UnMark below
  /// takes it the same way.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809352) ]
  public virtual extern void Mark([System.Runtime.InteropServices.InAttribute()] int hDC);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809353) ]
  public virtual extern void UnMark([System.Runtime.InteropServices.InAttribute()] int hDC);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809354) ]
  public virtual extern void MarkMove(int hDC, ref LannezaDrawP.POINTAPI PreDelta, ref LannezaDrawP.POINTAPI Delta);
  
  /// <summary>
  /// Move, Rotate and DoScale take double-precision DPOINTAPI points. MarkMove and MarkEdit take
  /// integer POINTAPI deltas instead.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809355) ]
  public virtual extern void Move(ref LannezaDrawP.DPOINTAPI Delta);
  
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809356) ]
  public virtual extern void Rotate(ref LannezaDrawP.DPOINTAPI Origin, double Degree);
  
  /// <summary>
  /// Every argument is passed by reference, including RotateAngle, so the COM implementation can
  /// update the caller's values.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809357) ]
  public virtual extern void DoScale(ref LannezaDrawP.DPOINTAPI ShiftValue, ref LannezaDrawP.DPOINTAPI BasePoint, ref double RotateAngle, ref LannezaDrawP.DPOINTAPI ScaleFactor);
  
  /// <summary>
  /// The feature is passed by reference as an interface pointer. FromLayerDraw is false when
  /// omitted.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809358) ]
  public virtual extern void Init([MarshalAs(UnmanagedType.Interface)] ref FMEOFeature feature, [Optional, DefaultParameterValue(false)] bool FromLayerDraw);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809359) ]
  public virtual extern bool IsEnveloped(ref LannezaDrawP.RECT Area);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809360) ]
  public virtual extern bool IsHit(ref LannezaDrawP.POINTAPI pt);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809361) ]
  public virtual extern void GetBoundingBox(ref LannezaDrawP.DoubleRECT Box);

  /// <summary>
  /// X and Y are single-precision and passed by value here, and the matched point comes back
  /// through HitDPt. IsOnSegments below takes X and Y by reference instead.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809363) ]
  public virtual extern bool IsOnVertices(float X, float Y, ref LannezaDrawP.DPOINTAPI HitDPt);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809364) ]
  public virtual extern bool IsOnSegments(ref float X, ref float Y);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809365) ]
  public virtual extern void MarkEdit(int hDC, ref LannezaDrawP.POINTAPI PreDelta, ref LannezaDrawP.POINTAPI Delta, ref int Color, [Optional, DefaultParameterValue(true)] ref bool MarkHead);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809366) ]
  public virtual extern void MarkRotate(int hDC, ref DPOINTAPI BasePoint, double Angle);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809367) ]
  public virtual extern void MarkShift(int hDC, ref DPOINTAPI ShiftValue);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809368) ]
  public virtual extern void MarkScale(int hDC, ref DPOINTAPI Factor);

  /// <summary>
  /// Redraw is true when omitted. Neither MoveVertex nor DeleteVertex takes a vertex index, so
  /// which vertex is affected is not chosen through these arguments.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809369) ]
  public virtual extern void MoveVertex(ref DPOINTAPI NewDPt, [Optional, DefaultParameterValue(true)] ref bool Redraw);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809370) ]
  public virtual extern void DeleteVertex([Optional, DefaultParameterValue(true)] ref bool Redraw);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809371) ]
  public virtual extern void AddVertex(ref DPOINTAPI AddPt);

  /// <summary>
  /// The four SnapHit methods share one shape: an input point, a DefSnap passed by reference to
  /// carry the result, and a bool return. SnapHitOrthoPoint also takes a second point, DPt0.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809372) ]
  public virtual extern bool SnapHitVertex(ref DPOINTAPI DPt, ref DefSnap SnapPt);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809373) ]
  public virtual extern bool SnapHitMidPoint(ref DPOINTAPI DPt, ref DefSnap SnapPt);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809374) ]
  public virtual extern bool SnapHitNearPoint(ref DPOINTAPI DPt, ref DefSnap SnapPt);

  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809375) ]
  public virtual extern bool SnapHitOrthoPoint(ref DPOINTAPI DPt, ref DPOINTAPI DPt0, ref DefSnap SnapPt);

  /// <summary>
  /// The query feature and the pipeline are both passed by reference as COM interface pointers, and
  /// the bool result comes straight from the COM call.
  /// </summary>
  [ MethodImpl(MethodImplOptions.InternalCall) ]
  [ DispId(1610809376) ]
  public virtual extern bool SearchObjectEx([MarshalAs(UnmanagedType.Interface)] ref FMEOFeature QueryFeature, [MarshalAs(UnmanagedType.Interface)] ref FMEOPipeline CliperPipeline);
}
}
