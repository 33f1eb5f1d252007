/*
 * Wraps the COM class registered under the Guid below, exposing only a type check and a null check
 * through IKarteiLeser and KarteiLeser.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
  [ComImport, Guid("78DBF633-7ECE-11D2-964A-00400564C3EC"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
  public class KarteiLeserClass : IKarteiLeser, KarteiLeser
  {
    [DispId(65538)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(65539)]
    public virtual extern bool IsNull();
  }
}
