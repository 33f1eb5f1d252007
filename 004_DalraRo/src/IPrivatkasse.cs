/*
 * Declares a dispatch-only COM interface that contains only the common member block found in the
 * other interfaces here, with every id shifted up by 0x10000: 0x20004–0x2000d and 0x30002–0x30003.
 * Calls resolve by DispId, so the same method name maps to a different id on this interface. For
 * that reason these declarations cannot be copied to or from the other interfaces without changing
 * the numbers.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid ties this declaration to the COM interface id, and InterfaceType 2 with TypeLibType
    /// 0x1000 marks it as reachable only through IDispatch.
    /// </summary>
    [Guid("4044557F-D6BD-11D2-96C4-00400564C3EC"), ComImport, TypeLibType((short) 0x1000), InterfaceType((short) 2)]
    public interface IPrivatkasse
    {
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        void CheckIn();
        /// <summary>
        /// The argument crosses as an IDispatch pointer, and the boolean reply comes from the
        /// server.
        /// </summary>
        [DispId(0x20006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, so callers may leave out either one.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        /// <summary>
        /// Here HasType sits at 0x30002, not at the 0x20002 it has in the other interfaces,
        /// following the same 0x10000 shift.
        /// </summary>
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30003)]
        bool IsNull();
    }
}
