/*
 * Declares a dual COM interface exposing one read-write defClassInfo value through a get and set
 * method pair that share a dispatch ID.
 */
using LannezaDrawP;
using Scripting;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace PrileRel
{
    [ComImport, Guid("835BF86C-224D-4ED2-AE05-EA5EFEF5977F"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Theme
    {
        /// <summary>
        /// The setter takes the struct by reference, so callers pass a variable.
        /// Setter-before-getter order fixes the vtable slots.
        /// </summary>
        [DispId(1745027078), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_ClassInfo([In, Out] ref defClassInfo p0);
        [DispId(1745027078), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        defClassInfo get_ClassInfo();
    }
}
