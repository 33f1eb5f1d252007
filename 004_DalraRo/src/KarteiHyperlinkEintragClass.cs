/*
 * Declares the COM-creatable class KarteiHyperlinkEintragClass. Instantiating it creates the COM
 * object registered under the Guid below. Its extern members have no managed code: the runtime
 * dispatches each call to that object via IKarteiHyperlinkEintrag or KarteiHyperlinkEintrag. The
 * class declares no fields, so every read or change goes straight to the COM side. Its member set
 * and DispIds are the same as those of the free-prescription and long-prescription entry classes.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
  /// <summary>
  /// The class is reachable from COM only through its listed interfaces, because
  /// ClassInterfaceType.None suppresses a generated class interface. The Guid must name a
  /// registered class for construction to succeed.
  /// </summary>
  [ComImport, Guid("567C6514-3DE9-49C7-A559-C2B5D605CDE4"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [ClassInterface(ClassInterfaceType.None)]
  public class KarteiHyperlinkEintragClass : IKarteiHyperlinkEintrag, KarteiHyperlinkEintrag
  {
    [DispId(65540)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string AsString();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(65541)]
    public virtual extern bool IsEmpty();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131076)]
    public virtual extern bool CheckOut();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131077)]
    public virtual extern void CheckIn();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131078)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131079)]
    public virtual extern bool IsRemoved();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131080)]
    public virtual extern void UndoCheckOut();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131081)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string RefAsString();
    [DispId(131082)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsPersistent();
    [DispId(131083)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131084)]
    public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131085)]
    public virtual extern void SaveChanges();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(196610)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(196611)]
    public virtual extern bool IsNull();
  }
}
