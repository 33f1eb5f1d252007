/*
 * Declares an IDispatch-only COM interface with no members of its own: it holds only the fourteen
 * shared entry members, under the same DispIds as on IKarteiAbrechnungsEintrag. Only the GUID
 * distinguishes this contract from IKarteiBriefEintrag and IKarteiEKGEintrag, which declare the
 * same members.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("F85FD686-95BD-11D3-9782-00400564C3EC"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiBildEintrag
    {
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x10004)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x10005)]
        bool IsEmpty();
        /// <summary>
        /// CheckOut reports a boolean, while CheckIn and UndoCheckOut below return nothing, so only
        /// CheckOut's outcome can be tested by the caller.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20004)]
        bool CheckOut();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20005)]
        void CheckIn();
        /// <summary>
        /// The argument is marshalled as a raw IDispatch pointer rather than as a VARIANT.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20007)]
        bool IsRemoved();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20008)]
        void UndoCheckOut();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000a)]
        bool IsPersistent();
        /// <summary>
        /// HasDBType and HasType are separate dispatch members (0x2000b and 0x30002), and each
        /// takes one BSTR name.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000d)]
        void SaveChanges();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x30003)]
        bool IsNull();
    }
}
