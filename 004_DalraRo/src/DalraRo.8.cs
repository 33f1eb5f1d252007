/*
 * Declares dispatch-only COM interfaces through which managed code drives objects in an external
 * automation server. No state is kept on the managed side: each call goes through a runtime
 * callable wrapper to the COM object. Each interface carries the same twelve members from CheckOut
 * through IsNull, and three of them add members of their own. Calls are routed by the DispId in
 * each member's attribute, not by name or declaration order. The GUIDs and DispIds must therefore
 * match the server's type library exactly, since a changed number reaches another member or fails
 * at run time.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceType 2 is InterfaceIsIDispatch and TypeLibType 0x1000 is FDispatchable, so every
    /// call goes through IDispatch::Invoke. The Guid identifies this interface to the server and
    /// must stay as it is.
    /// </summary>
    [ComImport, InterfaceType((short) 2), Guid("213BF613-BD7B-11D1-9462-0040055DBCBC"), TypeLibType((short) 0x1000)]
    public interface IUeberweisung
    {
        /// <summary>
        /// DispIds 0x10004 to 0x1000d and 0x20002/0x20003 form the shared block as numbered for
        /// this interface. IUhrzeitbereich and IUmsatzeintrag reuse the same numbers, while
        /// IUnbestimmteKrankenkasse shifts each by 0x10000, so a member copied between interfaces
        /// must take the target interface's numbers.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        /// <summary>
        /// The BSTR result is converted to a managed string by the marshaller, which also frees the
        /// native BSTR.
        /// </summary>
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Dispatch interface with the shared block plus Enthaelt, whose own DispId 3 lies apart from
    /// the shared numbers.
    /// </summary>
    [ComImport, InterfaceType((short) 2), TypeLibType((short) 0x1000), Guid("FDEB6925-2808-44DF-80C5-BE7F88861538")]
    public interface IUhrzeitbereich
    {
        /// <summary>
        /// Both DateTime arguments are marshalled as OLE Automation DATE values, which carry no
        /// DateTimeKind or time zone, so the server sees only the calendar and clock values passed
        /// in.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Enthaelt(DateTime BeginnUhrzeit, DateTime EndeUhrzeit);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Dispatch interface with the shared block plus IstDTAUmsatz at DispId 7.
    /// </summary>
    [ComImport, InterfaceType((short) 2), Guid("F4FE1548-0836-4385-9349-17BBC77ED05D"), TypeLibType((short) 0x1000)]
    public interface IUmsatzeintrag
    {
        /// <summary>
        /// The result arrives from IDispatch::Invoke as a VARIANT_BOOL and is converted by the
        /// marshaller to a managed bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        bool IstDTAUmsatz();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Besides the shared block, this interface declares members grouped around KVBereich values,
    /// IK strings and KTUG numbers, with its own DispIds 7 to 0x15.
    /// </summary>
    [ComImport, InterfaceType((short) 2), Guid("C40FC960-0EFA-451A-8097-C6E912A2FA43"), TypeLibType((short) 0x1000)]
    public interface IUnbestimmteKrankenkasse
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        void ClearUnzulaesssigeKVBereiche();
        /// <summary>
        /// KVBereich and KTUG values are 16-bit shorts sent as VT_I2, so a wider number must be
        /// cast first and wraps silently. For example, (short)40000 reaches the server as -25536.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        bool InsertUnzulaessigerKVBereich(short KVBereich);
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveUnzulaessigerKVBereich(short KVBereich);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        void ClearIKMitGueltigkeit();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        void ClearKTUGMitGueltigkeit();
        /// <summary>
        /// IK values travel as BSTR strings rather than numbers, so leading zeros and formatting
        /// reach the server exactly as the caller writes them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        bool HasIK([MarshalAs(UnmanagedType.BStr)] string suchIK);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        bool HasKTUG(short ktug);
        /// <summary>
        /// SpecialName and the get_ prefix mark this as the getter of an indexed property
        /// KTUGMitGueltigkeit, which C# cannot declare as such. It returns an interface pointer
        /// wrapped as TMScript.PropertySet. Its DispId is 0x15 although it is declared between 13
        /// and 14, which works because dispatch goes by DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0x15)][return: MarshalAs(UnmanagedType.Interface)]
        TMScript.PropertySet get_KTUGMitGueltigkeit(short suchKTUG);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        bool IsZulaessigFuerKVBereich(short KVBereich);
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsBundesweitZulaessig();
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveIKMitGueltigkeit([MarshalAs(UnmanagedType.BStr)] string ikString);
        /// <summary>
        /// firstQuart and lastQuart are optional ints. A C# caller that omits them passes
        /// default(int), 0, which the server receives as an actual VT_I4 value of 0, not as a
        /// missing argument.
        /// </summary>
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertKTUGMitGueltigkeit(short ktug, [MarshalAs(UnmanagedType.BStr)] string kassenname, [Optional] int firstQuart, [Optional] int lastQuart);
        [DispId(0x12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveKTUGMitGueltigkeit(short suchKTUG);
        /// <summary>
        /// Takes the same optional quarter bounds as InsertKTUGMitGueltigkeit, so leaving them out
        /// also sends 0 for each.
        /// </summary>
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertIKMitGueltigkeit([MarshalAs(UnmanagedType.BStr)] string ikString, [Optional] int firstQuart, [Optional] int lastQuart);
        /// <summary>
        /// From here the shared block starts at 0x20004 instead of 0x10004, and HasType/IsNull sit
        /// at 0x30002/0x30003. These numbers belong to this interface and must not be aligned with
        /// the other three.
        /// </summary>
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)]
        void SaveChanges();
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30003)]
        bool IsNull();
    }
}
