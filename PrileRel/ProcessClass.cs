/*
 * Binds managed callers to a COM object whose methods act on layers named by string, on coordinate
 * systems, or on state the object already holds. Every method is extern, so the runtime forwards
 * each call to the COM object and marshals the arguments; nothing here keeps state of its own.
 * Most Do methods take a source and a result layer name as BSTRs and return a bool. Most also take
 * optional SelectedSrcObject and bShow flags.
 */
namespace PrileRel
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    /// <summary>
    /// ComImport with the Guid that the Process interface names as its CoClass makes new Process()
    /// create this COM class. ClassInterfaceType.None means no extra class interface is generated
    /// for it.
    /// </summary>
    [ComImport, Guid("B11B5472-668C-459B-853B-DFF73DF42ACD"), ClassInterface(ClassInterfaceType.None)]
    public class ProcessClass : _Process, Process
    {
        /// <summary>
        /// Takes no arguments and returns nothing, so its only effect is on the COM object itself.
        /// </summary>
        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DoLocation();
        /// <summary>
        /// Takes no layer names, only bShow, which defaults to true when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60030002)]
        public virtual extern bool DoClustering([In] bool bShow = true);
        /// <summary>
        /// GroupFieldNames is an optional VBA Collection passed as a COM interface pointer.
        /// SelectedSrcObject defaults to false and bShow to true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x6003001b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoConnectPolyline([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [MarshalAs(UnmanagedType.BStr), In] string ResultLayerName, [MarshalAs(UnmanagedType.Interface), In, Optional, IDispatchConstant] Collection GroupFieldNames, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// Has no inputs, so its result depends only on state held by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001f)]
        public virtual extern double CalculateSelectedObjectArea();
        /// <summary>
        /// TransformType is a short whose meaning is defined by the COM object. When omitted,
        /// ArcToPointDelta defaults to 0.0 and Accurate to 7.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x6003001c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoObjectTransform([MarshalAs(UnmanagedType.BStr), In] string SourceLayerName, [MarshalAs(UnmanagedType.BStr), In] string ResultLayerName, [In] short TransformType, [In] double ArcToPointDelta = 0.0, [In] short Accurate = 7, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// BufferSize is required, while the four short type codes default to 0. All ten parameters
        /// are positional, so passing the trailing codes and flags by name keeps a value from
        /// landing in the wrong short.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x6003001d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoBuffering([MarshalAs(UnmanagedType.BStr), In] string SourceLayerName, [MarshalAs(UnmanagedType.BStr), In] string ResultLayerName, [MarshalAs(UnmanagedType.BStr), In] string BufferFieldName, [In] double BufferSize, [In] short LineEndType = 0, [In] short LineDirType = 0, [In] short AreaBufferType = 0, [In] short MergeType = 0, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// Same shape as CalculateSelectedObjectArea: no inputs and a double result.
        /// </summary>
        [DispId(0x6003001e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double CalculateSelectedObjectLength();
        /// <summary>
        /// Passes both coordinate system names as BSTRs and names no layer, unlike the other Do
        /// methods.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x60030020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoCoordSysTransform([MarshalAs(UnmanagedType.BStr), In] string SrcCoordSystemName, [MarshalAs(UnmanagedType.BStr), In] string DestCoordSystemName);
        /// <summary>
        /// ResultLayerName is an object marshaled as a VARIANT, so it is not limited to a string.
        /// The two selection flags get their false defaults through DefaultParameterValue, and
        /// CauseEvent and bShow default to true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x60030008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoOverlap([MarshalAs(UnmanagedType.BStr), In] string SourceLayerName, [MarshalAs(UnmanagedType.BStr), In] string RefLayerName, [MarshalAs(UnmanagedType.Struct), In] object ResultLayerName, [In] short OverlapType, [In, Optional, DefaultParameterValue(false)] bool SelectedSrcObject, [Optional, DefaultParameterValue(false), In] bool SelectedRefObject, [Optional, MarshalAs(UnmanagedType.Interface), In, IDispatchConstant] Collection SourceFieldNames, [Optional, In, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection TargetFieldNames, [In] bool CauseEvent = true, [In] bool bShow = true);
        /// <summary>
        /// Five optional Collections list field names by role, and any of them may be omitted. Only
        /// SelectedSrcObject and bShow carry explicit default values.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x6003001a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoDissolvePolygon([MarshalAs(UnmanagedType.BStr), In] string SourceLayerName, [MarshalAs(UnmanagedType.BStr), In] string ResultLayerName, [MarshalAs(UnmanagedType.Interface), Optional, In, IDispatchConstant] Collection GroupFieldNames, [Optional, In, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection SumFieldNames, [Optional, MarshalAs(UnmanagedType.Interface), In, IDispatchConstant] Collection AvgFieldNames, [Optional, IDispatchConstant, In, MarshalAs(UnmanagedType.Interface)] Collection WeightedSumFieldNames, [IDispatchConstant, Optional, In, MarshalAs(UnmanagedType.Interface)] Collection WeightedAvgFieldNames, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// RefLayerName and TargetLayerName take the place of the usual source and result pair. The
        /// result layer is again passed as a VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoWithin([MarshalAs(UnmanagedType.BStr), In] string RefLayerName, [MarshalAs(UnmanagedType.BStr), In] string TargetLayerName, [MarshalAs(UnmanagedType.Struct), In] object ResultLayerName, [Optional, In, DefaultParameterValue(false)] bool SelectedSrcObject, [MarshalAs(UnmanagedType.Interface), In, Optional, IDispatchConstant] Collection SourceFieldNames, [In] bool CauseEvent = true, [In] bool bShow = true);
        /// <summary>
        /// QueryType is an int rather than a short. BufferSize defaults to 0.0 through
        /// DefaultParameterValue.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x6003000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoNeighboring([MarshalAs(UnmanagedType.BStr), In] string RefLayerName, [MarshalAs(UnmanagedType.BStr), In] string TargetLayerName, [In, MarshalAs(UnmanagedType.Struct)] object ResultLayerName, [In] int QueryType, [Optional, DefaultParameterValue((double) 0.0), In] double BufferSize, [Optional, DefaultParameterValue(false), In] bool SelectedSrcObject, [Optional, IDispatchConstant, In, MarshalAs(UnmanagedType.Interface)] Collection SourceFieldNames, [In] bool CauseEvent = true, [In] bool bShow = true);
        /// <summary>
        /// Takes three layer names plus a required CleanType and Tolerance. The selection flag
        /// defaults to false and bShow to true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003000d)]
        public virtual extern bool DoLineClean([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [MarshalAs(UnmanagedType.BStr), In] string RefLayerName, [MarshalAs(UnmanagedType.BStr), In] string ResultLayerName, [In] short CleanType, [In] double Tolerance, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// Has no selection flag, unlike DoClose and DoMerge, so it takes only the two layer names
        /// and bShow.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x6003000e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoSplit([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [MarshalAs(UnmanagedType.BStr), In] string ResultLayerName, [In] bool bShow = true);
        /// <summary>
        /// The two optional flags follow the usual order: SelectedSrcObject first, then bShow.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoClose([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// Here bShow comes before SelectedSrcObject, the reverse of the other methods, so a
        /// positional call copied from DoClose would swap the two flags. Both flags are also marked
        /// explicitly as VariantBool.
        /// </summary>
        [return: MarshalAs(UnmanagedType.VariantBool)]
        [DispId(0x60030019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool DoMerge([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [MarshalAs(UnmanagedType.VariantBool), In, Optional, DefaultParameterValue(true)] bool bShow, [Optional, MarshalAs(UnmanagedType.VariantBool), In] bool SelectedSrcObject);
    }
}
