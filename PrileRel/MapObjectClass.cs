/*
 * Wraps a COM class marked in its type library flags as a licensed control; its one declared
 * member, CreateMap, hands back a Map from the server.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    using FMEOBJECTSLib;
    using VBA;

    /// <summary>
    /// ComSourceInterfaces names the event interface in a string ending in two nulls, so the
    /// runtime can hook .NET handlers to its events.
    /// </summary>
    [ComImport, Guid("0DDF67DF-4C88-40CA-A34D-CE56103C6F98"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("PrileRel.__MapObject\0\0"), TypeLibType(TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class MapObjectClass : _MapObject, MapObject, __MapObject_Event
    {
        [DispId(0x60030003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Map CreateMap();
    }
}
