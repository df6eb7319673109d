/*
 * Declares a hidden, dual COM interface whose one method is carried out by the COM object under
 * its DispId; it receives a Map and a file name as a BSTR and returns a bool.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using VBA;
namespace PrileRel
{
    [ComImport, Guid("AC357E60-ABE0-4B44-90C4-2AD806CFB596"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Bitmap
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610809355)]
        bool CreateBitmapObject([In, MarshalAs(UnmanagedType.Interface)] Map pMap, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
    }
}
