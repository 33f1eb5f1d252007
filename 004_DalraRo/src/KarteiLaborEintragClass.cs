/*
 * Wraps the COM class registered under the Guid below as KarteiLaborEintragClass, with creation
 * and every call handled by the runtime through IKarteiLaborEintrag and KarteiLaborEintrag. It
 * carries the same shared member set as the other entry classes. It also adds three members for a
 * list of lab values: clear, insert and remove-at-index. These three have small DispIds of their
 * own. The class declares no fields, so the value list exists only inside the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
  /// <summary>
  /// ClassInterfaceType.None means COM clients see no class interface and must use the two listed
  /// interfaces. An unregistered Guid makes construction throw a COMException.
  /// </summary>
  [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
  [Guid("ABA33CAD-302A-11D2-95F4-00400564C3EC")]
  public class KarteiLaborEintragClass : IKarteiLaborEintrag, KarteiLaborEintrag
  {
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(5)]
    public virtual extern void clearLaborwerte();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(6)]
    public virtual extern int insertLaborwert([MarshalAs(UnmanagedType.BStr)] string kurzbezeichnung, [MarshalAs(UnmanagedType.BStr)] string langbezeichnung, [MarshalAs(UnmanagedType.BStr)] string Ergebniswert, [MarshalAs(UnmanagedType.BStr)] string Ergebnistext, [MarshalAs(UnmanagedType.BStr)] string laborkuerzel, [Optional, MarshalAs(UnmanagedType.Interface)] praxisarzt laborArzt);
    [DispId(7)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern int removeLaborwertAt(short index);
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
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131079)]
    public virtual extern bool IsRemoved();
    [DispId(131080)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void UndoCheckOut();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131081)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string RefAsString();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131082)]
    public virtual extern bool IsPersistent();
    [DispId(131083)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(131084)]
    public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
    [DispId(131085)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SaveChanges();
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(196610)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
    [DispId(196611)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool IsNull();
  }
}
