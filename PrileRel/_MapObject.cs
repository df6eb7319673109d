/*
 * Exposes one COM method through an imported interface, so managed callers can get a Map from the
 * component by its vtable slot.
 */
namespace PrileRel {
  using System;
  using System.Runtime.InteropServices;
  using System.Runtime.CompilerServices;
  using System.Collections;
  using VBA;
  using LannezaDrawP;
  using FMEOBJECTSLib;

  /// <summary>
  /// Hidden dual interface for the factory that creates Map objects.
  /// </summary>
  [ComImport]
  [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  [Guid("A49D560F-3301-414A-BBDA-452A016E006B")]
  public interface _MapObject {
    /// <summary>
    /// The Map is marshalled back as an interface pointer, so a failure reported by the component
    /// reaches the caller as a COMException.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1610809347)]
    [return: MarshalAs(UnmanagedType.Interface)]
    Map CreateMap();
  }
}
