/*
 * Declares an IDispatch-only COM interface through which managed code drives an entry object held
 * by a COM server. Casting a runtime callable wrapper to it queries the server for the GUID below,
 * and each call is then dispatched by the member's DispId. The GUID and DispIds must therefore
 * match the server; the order of the members does not matter.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("ABA33CA5-302A-11D2-95F4-00400564C3EC"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiAbrechnungsEintrag
    {
        /// <summary>
        /// The three insert members differ only in DispId (7, 8 and 9); each sends one BSTR and
        /// returns nothing.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(7)]
        void insertGebuehrennummerEBM([MarshalAs(UnmanagedType.BStr)] string ziffer);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
        void insertGebuehrennummerGOAE96([MarshalAs(UnmanagedType.BStr)] string ziffer);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
        void insertGebuehrennummerGOAE88([MarshalAs(UnmanagedType.BStr)] string ziffer);
        /// <summary>
        /// The index travels as a 16-bit short, so values outside -32768 to 32767 cannot be passed.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
        bool removeGebuehrennummerAt(short index);
        /// <summary>
        /// From here on, IKarteiBildEintrag, IKarteiBriefEintrag, IKarteiDiagnosenEintrag and
        /// IKarteiEKGEintrag declare the same members with identical DispIds.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x10004)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x10005)]
        bool IsEmpty();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20004)]
        bool CheckOut();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20005)]
        void CheckIn();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20007)]
        bool IsRemoved();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20008)]
        void UndoCheckOut();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x20009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000a)]
        bool IsPersistent();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, so callers may leave out either or both.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x2000d)]
        void SaveChanges();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall), DispId(0x30003)]
        bool IsNull();
    }
}
