/*
 * Wraps a COM class with four rebuild operations. Two take no input or only optional input, and
 * the two variants ending in 2 take explicit names and flags. Every call is forwarded to the COM
 * object, with lists of layer and field names passed as VBA.Collection interfaces and single names
 * passed as BSTR strings.
 */
namespace PrileRel {
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EDD6551E-EFE8-4F83-AF9F-A8ECA3A00CC5")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ExtDBClass : PrileRel._ExtDB, PrileRel.ExtDB {
        
        /// <summary>
        /// Every argument is in-only, so nothing is written back, and SelectedSrc is a plain C#
        /// optional parameter, so omitting it sends false. The source-side names (SrcLayerName,
        /// SrcRemoveFieldNames, RefSrcFieldName) and the external-side names (ExtTableName,
        /// ExtFieldNames, RefExtFieldName) are interleaved in the parameter order, so check which
        /// name goes where.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReBuildObjectAttribute2([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string SrcLayerName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] VBA.Collection SrcRemoveFieldNames, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ExtTableName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] VBA.Collection ExtFieldNames, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string RefSrcFieldName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string RefExtFieldName, [System.Runtime.InteropServices.InAttribute()] bool SelectedSrc = false);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReBuildObjectAttribute();
        
        /// <summary>
        /// LayerNames is required here, while KeepAttachment and SelectedObject default to false;
        /// RebuildGeomTable below takes only an optional LayerNames.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RebuildGeomTable2([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] VBA.Collection LayerNames, [System.Runtime.InteropServices.InAttribute()] bool KeepAttachment = false, [System.Runtime.InteropServices.InAttribute()] bool SelectedObject = false);
        
        /// <summary>
        /// LayerNames is optional and no default value is given for it, so a call may leave it out
        /// entirely.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RebuildGeomTable([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.CompilerServices.IDispatchConstantAttribute] VBA.Collection LayerNames);
    }
}
