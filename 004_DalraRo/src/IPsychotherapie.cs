/*
 * Declares a late-bound COM dispatch interface with a getter and setter for a short count keyed by
 * the string art and the short Typ, along with the shared lifecycle and type-query members. Every
 * call becomes an IDispatch::Invoke using the member's DispId, so the IDs, not the names, select
 * the target. The lifecycle members use the same IDs as in IPrivatversichertendaten,
 * 0x10004–0x1000d and 0x20002–0x20003.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface ID the runtime requests when the object is cast to this type.
    /// TypeLibType 0x1000 is the FDispatchable flag, which matches the IDispatch interface type.
    /// </summary>
    [Guid("393AC18F-8978-453B-9A55-28B10E15084E"), ComImport, TypeLibType(0x1000), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IPsychotherapie
    {
        /// <summary>
        /// Takes the same two key arguments, a BSTR art and a short Typ, that SetSitzungsanzahl
        /// receives before its new anzahl. The count comes back as a short, so it is limited to the
        /// range from -32768 to 32767.
        /// </summary>
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short GetSitzungsanzahl([MarshalAs(UnmanagedType.BStr), In] string art, [In] short Typ);
        /// <summary>
        /// The DispId 20 here is decimal, which is 0x14, the ID right after GetSitzungsanzahl's
        /// 0x13. Rewriting it as 0x20 would target a different ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        void SetSitzungsanzahl([MarshalAs(UnmanagedType.BStr), In] string art, [In] short Typ, [In] short anzahl);
        /// <summary>
        /// The lifecycle block starts at 0x10004, the same numbering IPrivatversichertendaten uses
        /// and different from the 0x20004 that IPrivatrechnung uses for these names.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [MarshalAs(UnmanagedType.Struct), Optional, In] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000d)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit at 0x20002 and 0x20003, the same as in IPrivatversichertendaten.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20003)]
        bool IsNull();
    }
}
