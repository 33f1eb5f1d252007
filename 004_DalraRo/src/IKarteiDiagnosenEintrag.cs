/*
 * Declares an IDispatch-only COM interface that adds two parameterless boolean queries, with
 * DispIds 3 and 4, ahead of the fourteen members shared with the other entry interfaces. Every
 * call is dispatched by DispId, so the attribute order on each member, which varies here, has no
 * effect.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("EADD63E6-264D-11D4-9826-00400564C3EC"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiDiagnosenEintrag
    {
        /// <summary>
        /// IsDauerdiagnose and IsAbrechnungsdiagnose take no arguments and return the server's
        /// answer converted to bool; each one is a separate round trip through Invoke.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(3)]
        bool IsDauerdiagnose();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4), PreserveSig]
        bool IsAbrechnungsdiagnose();
        [PreserveSig, DispId(0x10004), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        [DispId(0x10005), MethodImpl(MethodImplOptions.InternalCall), PreserveSig]
        bool IsEmpty();
        /// <summary>
        /// CheckOut returns a boolean result. Nothing in the interface ties it to a later CheckIn
        /// or UndoCheckOut, so any pairing is left to the caller and the server.
        /// </summary>
        [DispId(0x20004), PreserveSig, MethodImpl(MethodImplOptions.InternalCall)]
        bool CheckOut();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20005)]
        void CheckIn();
        [PreserveSig, DispId(0x20006), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(0x20007)]
        bool IsRemoved();
        [PreserveSig, DispId(0x20008), MethodImpl(MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [PreserveSig, DispId(0x20009), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000a)]
        bool IsPersistent();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// The two optional VARIANT parameters let callers pass no value, one value or both.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [PreserveSig, DispId(0x2000d), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveChanges();
        [PreserveSig, DispId(0x30002), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(0x30003)]
        bool IsNull();
    }
}
