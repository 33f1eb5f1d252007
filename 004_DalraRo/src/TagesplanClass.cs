/*
 * Declares the COM class whose own members insert a Sprechzeit from a von time and a bis time,
 * remove one Sprechzeit by index, or clear them all. It also carries the members it shares with
 * the other classes in this namespace. The runtime supplies every body and forwards each call to
 * the registered COM object. DateTime values cross the boundary as COM dates. The class has no
 * interface of its own and is used through the two interfaces it implements.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// new creates the COM object registered under this GUID, and callers see the class only
    /// through ITagesplan and Tagesplan.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("4A048C8A-0CF7-11D3-96F6-00400564C3EC"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class TagesplanClass : ITagesplan, Tagesplan
    {
        /// <summary>
        /// The three Sprechzeit members take dispatch ids 2, 3 and 4. The von and bis values are
        /// marshaled as COM DATE values, which do not carry DateTime.Kind. The COM object decides
        /// what the bool result means.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern bool insertSprechzeit(DateTime von, DateTime bis);
        /// <summary>
        /// The index is a 16-bit short, so only positions from -32768 to 32767 can be named. The
        /// COM implementation decides what happens when an index is out of range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        public virtual extern void removeSprechzeitAt(short index);
        /// <summary>
        /// clearSprechzeiten takes no arguments and returns nothing, so managed code gets no count
        /// of the removed entries.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern void clearSprechzeiten();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments travel as VARIANTs and are optional, so a caller may omit the observer,
        /// the action or both.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType takes a plain type name, while HasDBType above takes a DBTypename. Both names
        /// are passed as BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20003)]
        public virtual extern bool IsNull();
    }
}
