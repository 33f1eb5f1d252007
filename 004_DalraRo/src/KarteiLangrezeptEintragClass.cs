/*
 * Declares KarteiLangrezeptEintragClass, a managed shell for the COM class registered under the
 * Guid below. Creating an instance creates that COM object. Each extern member is forwarded by the
 * runtime through IKarteiLangrezeptEintrag or KarteiLangrezeptEintrag. No managed state is held,
 * since the class declares no fields. Its members and DispIds match the free-prescription and
 * hyperlink entry classes one for one.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
  /// <summary>
  /// With ClassInterfaceType.None no class interface is generated, so access goes through the two
  /// listed interfaces. The Guid must refer to a registered class.
  /// </summary>
  [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [Guid("0B24575A-CA58-11D2-96B5-00400564C3EC")]
  public class KarteiLangrezeptEintragClass : IKarteiLangrezeptEintrag, KarteiLangrezeptEintrag
  {
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(65540)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string AsString();
    [DispId(65541)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsEmpty();
    [DispId(131076)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool CheckOut();
    [DispId(131077)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void CheckIn();
    [DispId(131078)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
    [DispId(131079)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsRemoved();
    [DispId(131080)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void UndoCheckOut();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [return: MarshalAs(UnmanagedType.BStr)]
    [DispId(131081)]
    public virtual extern string RefAsString();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131082)]
    public virtual extern bool IsPersistent();
    [DispId(131083)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
    [DispId(131084)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
    [DispId(131085)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SaveChanges();
    [DispId(196610)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(196611)]
    public virtual extern bool IsNull();
  }
}
