/*
 * Declares an IDispatch-only COM interface that carries only the fourteen shared entry members,
 * with the same DispIds as IKarteiBildEintrag and IKarteiBriefEintrag. Its GUID is the sole
 * difference between the three contracts.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Casting a COM wrapper to this interface makes the runtime query the server for this GUID; a
    /// refusal surfaces as an InvalidCastException.
    /// </summary>
    [ComImport, Guid("CDFFF0E4-9256-40E5-8FAA-6719A806BFD7"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IKarteiEKGEintrag
    {
        /// <summary>
        /// AsString and IsEmpty sit in the 0x1000x DispId range, CheckOut through SaveChanges in
        /// 0x2000x, and HasType and IsNull in 0x3000x.
        /// </summary>
        [PreserveSig, DispId(0x10004), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10005), PreserveSig]
        bool IsEmpty();
        [DispId(0x20004), PreserveSig, MethodImpl(MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.InternalCall), PreserveSig, DispId(0x20005)]
        void CheckIn();
        [PreserveSig, DispId(0x20006), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [PreserveSig, DispId(0x20007), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.InternalCall), PreserveSig]
        void UndoCheckOut();
        [PreserveSig, DispId(0x20009), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000a)]
        bool IsPersistent();
        [PreserveSig, DispId(0x2000b), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.InternalCall), PreserveSig]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000d)]
        void SaveChanges();
        [DispId(0x30002), MethodImpl(MethodImplOptions.InternalCall), PreserveSig]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// IsNull is a server call like any other, so it needs a live wrapper; calling it on a null
        /// managed reference fails before any dispatch happens.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x30003)]
        bool IsNull();
    }
}
