/*
 * Wraps a COM dispatch object whose member names, signatures and DispIds are identical to
 * IEZObject, with only the Guid differing. Callers therefore make the same CheckOut, CheckIn,
 * persistence, type and observer calls against a different COM interface.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must match the COM interface. TypeLibType 4096 marks it dispatchable, and
    /// InterfaceType 2 sends every call through IDispatch by DispId.
    /// </summary>
    [ComImport, TypeLibType((short) (4096 | 0)), InterfaceType((short) 2), Guid("6C22DC03-3C17-11D6-98B0-0050BAC81CEF")]
    public interface IFreieNotiz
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
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// observer and action are optional VARIANTs, so callers may leave out either one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([In, Optional, MarshalAs(UnmanagedType.Struct)] object observer, [In, Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
