/*
 * A COM-imported class whose instances come from the COM object registered under the Guid, reached
 * through the _Themes and Themes interfaces, with its items enumerable from .NET through a custom
 * marshaler.
 */
namespace PrileRel
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None makes the runtime generate no class interface, so callers reach
    /// members only through the listed interfaces.
    /// </summary>
    [ComImport, Guid("531F6C86-3BE7-4CD3-92B8-222520A8C003"), ClassInterface(ClassInterfaceType.None)]
    public class ThemesClass : _Themes, Themes, IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard NewEnum member, and flag 0x40 hides it from browsers.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }
}
