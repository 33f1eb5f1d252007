/*
 * Declares a dispatch-only COM interface so that managed code can reach an existing COM object's
 * members: check-out and check-in, identity and removal tests, persistence, type tests and
 * observer notification. The interface has no managed code of its own. Each call goes through
 * IDispatch by its DispId, and the COM object supplies the behaviour and the results.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
 
namespace DalraRo
{
    /// <summary>
    /// Because InterfaceType 2 makes every call late-bound, the order of members does not matter.
    /// The Guid and each DispId must still match what the COM object exposes.
    /// </summary>
    [ComImport]
    [Guid("64991A5C-D269-46EC-83E7-5E6CF13253B2")]
    [TypeLibType((short)0x1000)]
    [InterfaceType((short)2)]
    public interface IBankdaten
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs. When either one is left out in C#, Type.Missing is
        /// passed, which reaches the COM side as an absent parameter rather than as null.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1000d)]
        void SaveChanges();
        /// <summary>
        /// These two members use a separate DispId range from the group above. The ranges differ
        /// between interfaces, so a DispId cannot be copied from one interface to another.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20003)]
        bool IsNull();
    }
}
