/*
 * Declares the COM class for bitmap objects; its one extern method passes a map and a BSTR file
 * name and returns the component's bool result.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;
using System.Runtime.CompilerServices;
using System.Collections;
using VBA;
using LannezaDrawP;
using FMEOBJECTSLib;

namespace PrileRel
{
    /// <summary>
    /// ClassInterfaceType.None generates no class interface, so COM callers reach the method
    /// through _Bitmap or Bitmap.
    /// </summary>
    [ComImport, Guid("A1B53944-629D-4ECE-BD9C-D1E7FB0ED62D"), ClassInterface(ClassInterfaceType.None)]
    public class BitmapClass : Bitmap, _Bitmap
    {

        // Methods
        [DispId(1610809355)]
        public virtual extern bool CreateBitmapObject([In, MarshalAs(UnmanagedType.Interface)] Map pMap, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
    }
}
