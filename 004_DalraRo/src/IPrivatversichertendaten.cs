/*
 * Declares a late-bound COM dispatch interface that exposes only the shared object-lifecycle and
 * type-query members: checkout/check-in, identity and removal tests, observer notification,
 * saving, and type checks. The runtime routes each call through IDispatch::Invoke by DispId, so
 * the IDs here have to match the object exactly.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The runtime asks the object for this Guid when it is cast to this interface. TypeLibType
    /// 0x1000 is the FDispatchable flag.
    /// </summary>
    [Guid("99BA1692-B43F-11D2-B30A-00400564C416")]
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(0x1000)]
    public interface IPrivatversichertendaten
    {
        /// <summary>
        /// These members are numbered from 0x10004, while IPrivatrechnung declares the same names
        /// from 0x20004, so the IDs are set per interface and cannot be shared.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10008)]
        void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);
        /// <summary>
        /// Either optional VARIANT can be omitted independently; from C# an omitted argument is
        /// sent as Type.Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [Optional, In, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull move to a second block at 0x20002 and 0x20003, the same pair that
        /// IPrivatrechnung places at 0x30002 and 0x30003.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20003)]
        bool IsNull();
    }
}
