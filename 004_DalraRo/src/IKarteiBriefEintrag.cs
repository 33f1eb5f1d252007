/*
 * Declares an IDispatch-only COM contract with exactly the shared members and DispIds of
 * IKarteiBildEintrag. Code that calls through IDispatch by DispId can handle both interfaces the
 * same way. A typed cast, however, succeeds only if the server answers to this GUID.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The attributes appear in a different order than on the sibling interfaces, which does not
    /// change the contract.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("F85FD683-95BD-11D3-9782-00400564C3EC")]
    public interface IKarteiBriefEintrag
    {
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x10004)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x10005)]
        bool IsEmpty();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20004)]
        bool CheckOut();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20005)]
        void CheckIn();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20007)]
        bool IsRemoved();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20008)]
        void UndoCheckOut();
        /// <summary>
        /// RefAsString and AsString both return BSTRs converted to managed strings, under different
        /// DispIds (0x20009 and 0x10004).
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000a)]
        bool IsPersistent();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// The attribute order on action is swapped relative to observer; both are still optional
        /// VARIANTs that the caller may omit.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000d)]
        void SaveChanges();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x30003)]
        bool IsNull();
    }
}
