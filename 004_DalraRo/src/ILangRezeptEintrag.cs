/*
 * Declares a COM dispatch interface through which managed code drives an outside object that keeps
 * an ordered list of text lines and can also be checked out, checked in, saved and compared with
 * other objects. The runtime forwards each call to the COM object by its DispId. None of these
 * members has a managed body, and the declaration order does not matter.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must match the interface ID the COM server publishes. InterfaceType(2) is
    /// InterfaceIsIDispatch and TypeLibType(4096) is FDispatchable, so every call is late-bound
    /// through IDispatch::Invoke.
    /// </summary>
    [Guid("88F4D353-0EAA-11D3-96F8-00400564C3EC")]
    [TypeLibType(4096)]
    [ComImport]
    [InterfaceType(2)]
    public interface ILangRezeptEintrag
    {
        /// <summary>
        /// DispIds in this interface mix small values such as 5 with values such as 0x30004 and
        /// 0x40002. Each one must equal the server's ID for that member, or Invoke reaches another
        /// member or reports it as unknown.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void clearRpZeilen();
        [DispId(0x30004)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x30005)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x30006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x30007)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x30008)]
        void UndoCheckOut();
        [DispId(0x30009)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x3000a)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x3000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are marshaled as VARIANTs and may be left out; when C# callers omit them,
        /// Type.Missing is passed.
        /// </summary>
        [DispId(0x3000c)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x3000d)]
        void SaveChanges();
        [DispId(0x40002)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x40003)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertRpZeile([MarshalAs(UnmanagedType.BStr)] string neueZeile);
        [DispId(0x10009)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsEmpty();
        /// <summary>
        /// The separator goes out as a BSTR, and the BSTR that comes back is converted by the
        /// interop marshaler into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x1000a)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString([MarshalAs(UnmanagedType.BStr)] string sep);
        /// <summary>
        /// The index is a 16-bit short, so positions above 32767 cannot be addressed through this
        /// declaration.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void removeRpZeileAt(short index);
        /// <summary>
        /// Like removeRpZeileAt, this takes a short position, followed by the line text. The server
        /// decides what the returned bool means.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        bool insertRpZeileAt(short index, [MarshalAs(UnmanagedType.BStr)] string neueRpZeile);
    }
}
