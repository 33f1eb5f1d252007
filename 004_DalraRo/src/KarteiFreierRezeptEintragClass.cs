/*
 * Exposes a COM object as a managed class. Constructing KarteiFreierRezeptEintragClass makes the
 * runtime create the COM object registered under the Guid below. Every member is extern with no
 * managed body, so the runtime forwards each call to that object through the two interfaces the
 * class lists. The class declares no fields, so all entry state lives in the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
  /// <summary>
  /// Because of ClassInterfaceType.None, no class interface is generated, so COM clients reach the
  /// object only through IKarteiFreierRezeptEintrag and KarteiFreierRezeptEintrag. The Guid must
  /// match a registered COM class, or construction throws a COMException.
  /// </summary>
  [ComImport, Guid("0B24575D-CA58-11D2-96B5-00400564C3EC")]
  [TypeLibType(TypeLibTypeFlags.FCanCreate)]
  [ClassInterface(ClassInterfaceType.None)]
  public class KarteiFreierRezeptEintragClass : IKarteiFreierRezeptEintrag, KarteiFreierRezeptEintrag
  {
    /// <summary>
    /// The BSTR result is converted to a managed string. Each DispId in this class equals the one
    /// the other entry classes give the member of the same name, so late-bound callers resolve
    /// these names alike on every entry type.
    /// </summary>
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
    [DispId(131078)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131079)]
    public virtual extern bool IsRemoved();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131080)]
    public virtual extern void UndoCheckOut();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [return: MarshalAs(UnmanagedType.BStr)]
    [DispId(131081)]
    public virtual extern string RefAsString();
    [DispId(131082)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsPersistent();
    [DispId(131083)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
    /// <summary>
    /// Both arguments are optional and marshalled as VARIANTs, so C# callers may omit either one.
    /// </summary>
    [DispId(131084)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
    [DispId(131085)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SaveChanges();
    [DispId(196610)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
    [DispId(196611)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsNull();
  }
}
