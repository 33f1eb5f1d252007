/*
 * Declares the COM dispatch interface for an object that keeps indexed pairs of type and content
 * strings. It also carries the same check-out, persistence and type-query members as
 * ILangRezeptEintrag. Each call is forwarded to the COM object by DispId, so the ID values, not
 * the member order, tie these members to the server.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID names the server interface, and the other attributes mark it as IDispatch-only. A
    /// wrong GUID or DispId is therefore not caught at compile time and only fails when the call is
    /// made.
    /// </summary>
    [Guid("1F944952-D5F2-11D2-96C3-00400564C3EC")]
    [TypeLibType(4096)]
    [InterfaceType(2)]
    [ComImport]
    public interface ILeistungsziffer
    {
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertWunschzusatz([MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        void ClearWunschzusatzTypenInhalte();
        /// <summary>
        /// This takes a zero-based short index plus two BSTR strings. Seen from this side, the
        /// index can reach at most 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        bool Wunschzusatz(short zeroBasedIndex, [MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        /// <summary>
        /// WunschzusatzTyp and WunschzusatzInhalt each read by the same zero-based short index and
        /// return their text as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string WunschzusatzTyp(short zeroBasedIndex);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string WunschzusatzInhalt(short zeroBasedIndex);
        /// <summary>
        /// Unlike the other index members here, this one takes a 32-bit int, and its parameter name
        /// does not say whether counting starts at zero.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool removeAtWunschzusatz(int index);
        /// <summary>
        /// CheckOut has DispId 0x20004 here, while ILangRezeptEintrag uses 0x30004 for the same
        /// name. DispIds therefore cannot be copied between these interfaces.
        /// </summary>
        [DispId(0x20004)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20005)]
        void CheckIn();
        [DispId(0x20006)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20007)]
        bool IsRemoved();
        [DispId(0x20008)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, one fewer than the list interface's
        /// UpdateAllObservers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x30003)]
        bool IsNull();
    }
}
