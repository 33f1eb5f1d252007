/*
 * Declares a managed view of an existing COM dispatch interface so C# code can make late-bound
 * calls to the object's CheckOut, CheckIn, persistence, type and observer members. The runtime
 * supplies every method body, and strings cross as BSTR.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// TypeLibType 4096 is the dispatchable flag and InterfaceType 2 is InterfaceIsIDispatch, so
    /// each call goes through IDispatch by its DispId rather than by vtable slot. Member order may
    /// change, but the Guid and every DispId must match the COM side.
    /// </summary>
    [ComImport, TypeLibType((short) (4096 | 0)), InterfaceType((short) 2), Guid("61B3B498-D699-42DF-ABC0-674BE26A9DA9")]
    public interface IEZObject
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([In, Optional, MarshalAs(UnmanagedType.Struct)] object observer, [In, Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
    }
}
