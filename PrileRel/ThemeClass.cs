/*
 * Exposes one COM property, ClassInfo, as a get and set method pair that share DispId 0x67ef1006.
 */
namespace PrileRel
{
    using LannezaDrawP;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;

    [ComImport, Guid("87357335-EA4B-475B-9934-E40D41350DD5"), ClassInterface(ClassInterfaceType.None)]
    public class ThemeClass : _Theme, Theme
    {
        [DispId(0x67ef1006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern defClassInfo get_ClassInfo();
        /// <summary>
        /// The struct is passed by ref with In and Out, so any changes the COM object makes are
        /// copied back into the caller's variable.
        /// </summary>
        [DispId(0x67ef1006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_ClassInfo([In, Out] ref defClassInfo p0);
    }
}
