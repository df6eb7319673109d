/*
 * Declares a dual COM interface that .NET code uses to call methods on an external COM object,
 * each bound by its dispatch ID. Nothing here holds state or runs logic; every call is forwarded
 * through the runtime's COM wrapper. Layer names cross as BSTR strings and field-name lists as COM
 * interface pointers to Collection objects. Most methods return a bool. Because the interface is
 * dual, the declaration order must match the COM object's vtable, so members must not be
 * reordered, removed or inserted.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBA;

namespace PrileRel
{
    [ComImport, Guid("4B2B2F8A-6BAB-4A4A-BE74-F8915C6A328D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Process
    {
        /// <summary>
        /// The dispatch IDs are not contiguous; they jump from 1610809346 to 1610809352 and onward.
        /// Each ID must equal the one the COM object publishes, because late-bound callers look
        /// members up by this number.
        /// </summary>
        [DispId(1610809345), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DoLocation();
        [DispId(1610809346), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoClustering([In] bool bShow = true);
        /// <summary>
        /// ResultLayerName is marshalled as a VARIANT rather than a BSTR, so it accepts any value
        /// COM can carry. Either Collection argument may be left out, and CauseEvent and bShow
        /// default to true when omitted.
        /// </summary>
        [DispId(1610809352), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoOverlap([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string RefLayerName, [In, MarshalAs(UnmanagedType.Struct)] object ResultLayerName, [In] short OverlapType, [In, Optional, DefaultParameterValue(false)] bool SelectedSrcObject, [In, Optional, DefaultParameterValue(false)] bool SelectedRefObject, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection SourceFieldNames, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection TargetFieldNames, [In] bool CauseEvent = true, [In] bool bShow = true);
        [DispId(1610809355), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoWithin([In, MarshalAs(UnmanagedType.BStr)] string RefLayerName, [In, MarshalAs(UnmanagedType.BStr)] string TargetLayerName, [In, MarshalAs(UnmanagedType.Struct)] object ResultLayerName, [In, Optional, DefaultParameterValue(false)] bool SelectedSrcObject, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection SourceFieldNames, [In] bool CauseEvent = true, [In] bool bShow = true);
        [DispId(1610809356), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoNeighboring([In, MarshalAs(UnmanagedType.BStr)] string RefLayerName, [In, MarshalAs(UnmanagedType.BStr)] string TargetLayerName, [In, MarshalAs(UnmanagedType.Struct)] object ResultLayerName, [In] int QueryType, [In, Optional, DefaultParameterValue(0.0)] double BufferSize, [In, Optional, DefaultParameterValue(false)] bool SelectedSrcObject, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection SourceFieldNames, [In] bool CauseEvent = true, [In] bool bShow = true);
        /// <summary>
        /// Unlike the overlap, within and neighboring calls, this method takes ResultLayerName as a
        /// plain BSTR string, so only a string can be passed here.
        /// </summary>
        [DispId(1610809357), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoLineClean([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string RefLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In] short CleanType, [In] double Tolerance, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        [DispId(1610809358), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoSplit([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In] bool bShow = true);
        [DispId(1610809362), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoClose([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// The parameter order differs here: bShow comes before SelectedSrcObject. A positional
        /// call written like the other methods would therefore swap the two flags.
        /// SelectedSrcObject has no declared default, so C# passes false when it is omitted.
        /// </summary>
        [DispId(1610809369), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoMerge([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In, Optional, DefaultParameterValue(true)] bool bShow, [In, Optional] bool SelectedSrcObject);
        /// <summary>
        /// Five Collection lists are accepted, and each may be omitted independently of the others.
        /// SelectedSrcObject defaults to false and bShow to true.
        /// </summary>
        [DispId(1610809370), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoDissolvePolygon([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection GroupFieldNames, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection SumFieldNames, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection AvgFieldNames, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection WeightedSumFieldNames, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection WeightedAvgFieldNames, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        [DispId(1610809371), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoConnectPolyline([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In, Optional, IDispatchConstant, MarshalAs(UnmanagedType.Interface)] Collection GroupFieldNames, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// When omitted, ArcToPointDelta is 0.0 and Accurate is 7. C# compiles these defaults into
        /// each caller, so changing them here does not alter callers that are already compiled.
        /// </summary>
        [DispId(1610809372), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoObjectTransform([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In] short TransformType, [In] double ArcToPointDelta = 0.0, [In] short Accurate = 7, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// BufferFieldName and BufferSize are both required. The four short type codes default to
        /// 0, SelectedSrcObject to false and bShow to true.
        /// </summary>
        [DispId(1610809373), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoBuffering([In, MarshalAs(UnmanagedType.BStr)] string SourceLayerName, [In, MarshalAs(UnmanagedType.BStr)] string ResultLayerName, [In, MarshalAs(UnmanagedType.BStr)] string BufferFieldName, [In] double BufferSize, [In] short LineEndType = 0, [In] short LineDirType = 0, [In] short AreaBufferType = 0, [In] short MergeType = 0, [In] bool SelectedSrcObject = false, [In] bool bShow = true);
        /// <summary>
        /// This method takes no arguments and returns a double, so whatever it measures comes from
        /// state held inside the COM object, not from the caller.
        /// </summary>
        [DispId(1610809374), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double CalculateSelectedObjectLength();
        [DispId(1610809375), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double CalculateSelectedObjectArea();
        /// <summary>
        /// Both coordinate system names are passed as BSTR strings and the method returns a bool;
        /// no layer or selection argument is taken.
        /// </summary>
        [DispId(1610809376), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool DoCoordSysTransform([In, MarshalAs(UnmanagedType.BStr)] string SrcCoordSystemName, [In, MarshalAs(UnmanagedType.BStr)] string DestCoordSystemName);
    }
}
