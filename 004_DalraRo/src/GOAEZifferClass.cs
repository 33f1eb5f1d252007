/*
 * Wraps a native COM class whose extern members answer bool flag queries, return a TMMoney value
 * and StringList results, and manage an indexed set of paired Wunschzusatz type and content
 * strings. It also carries the same check-out, persistence and observer calls as FreieNotizClass.
 * Calls go to the COM object by DispId in four groups: 4 to 9, 0x1000x, 0x3000x and 0x4000x.
 * Nothing is cached on the managed side, so each read goes back to the native object.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using TMScript;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(2), Guid("1F94495D-D5F2-11D2-96C3-00400564C3EC")]
    public class GOAEZifferClass : IGOAEZiffer, GOAEZiffer
    {
        /// <summary>
        /// IsGo96, IsGo88 and IsDKGNT are separate native queries, and nothing in managed code
        /// makes them mutually exclusive.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsGo96();
        /// <summary>
        /// The amount comes back as a TMMoney interface pointer rather than a managed number, so it
        /// is read through that interface's members.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMMoney KhSachkosten();
        /// <summary>
        /// ErlaubtePKZMitErlaeuterung is a separate native call, so the two lists are fetched
        /// independently and nothing here keeps them aligned.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StringList ErlaubtePositionskennzeichen();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern StringList ErlaubtePKZMitErlaeuterung();
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsGo88();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        public virtual extern bool IsDKGNT();
        /// <summary>
        /// This index is an int, while Wunschzusatz and the two getters take a short. For example,
        /// 40000 can be passed here, but casting it to short wraps it to -25536.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        public virtual extern bool removeAtWunschzusatz(int index);
        /// <summary>
        /// Type and content travel together as two BSTRs in one call, so a pair is never sent
        /// half-filled from this side.
        /// </summary>
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool InsertWunschzusatz([MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ClearWunschzusatzTypenInhalte();
        /// <summary>
        /// zeroBasedIndex is a 16-bit short, so a C# caller holding an int must cast it, as in
        /// (short)3. Only values from -32768 to 32767 can be expressed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        public virtual extern bool Wunschzusatz(short zeroBasedIndex, [MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        /// <summary>
        /// WunschzusatzTyp and WunschzusatzInhalt each read one half of a pair by the same short
        /// index, so reading a whole pair takes two native calls.
        /// </summary>
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WunschzusatzTyp(short zeroBasedIndex);
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WunschzusatzInhalt(short zeroBasedIndex);
        /// <summary>
        /// The members from CheckOut to SaveChanges repeat FreieNotizClass under 0x3000x instead of
        /// 0x1000x. An id copied from there would reach a different member here: 0x10004 is
        /// CheckOut in FreieNotizClass but removeAtWunschzusatz in this class.
        /// </summary>
        [DispId(0x30004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();
        [DispId(0x30005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CheckIn();
        [DispId(0x30006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30007)]
        public virtual extern bool IsRemoved();
        [DispId(0x30008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UndoCheckOut();
        [DispId(0x30009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x3000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, so omitted ones arrive as missing-parameter
        /// values.
        /// </summary>
        [DispId(0x3000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x3000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit at 0x40002 and 0x40003 in this class.
        /// </summary>
        [DispId(0x40002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x40003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
