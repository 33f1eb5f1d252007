/*
 * Declares three late-bound COM interfaces that managed code uses to call objects of a COM server.
 * Each member is dispatched by its DispId through IDispatch, and the runtime converts arguments to
 * BSTRs, IDispatch pointers, 16- or 32-bit integers and VARIANTs as the MarshalAs attributes
 * specify. The list interface returns two kinds of result: raw IDispatch objects typed as object,
 * which callers must cast, and typed wrappers such as KrankenkassenList and DBList. ILaborAuftrag
 * and IKuraerztlicheBehandlung declare the same members with the same DispIds and signatures. No
 * member has a managed body, so the runtime carries out every call.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceType 2 makes this a pure dispinterface. Calls go through IDispatch.Invoke using
    /// each member's DispId rather than through vtable slots, so the order of members here does not
    /// matter, but changing a DispId breaks the binding to the server. TypeLibType 0x1000 marks the
    /// interface as dispatchable.
    /// </summary>
    [ComImport, Guid("1BCF30FC-5251-11D4-984D-00400564C3EC"), InterfaceType((short) 2), TypeLibType((short) 0x1000)]
    public interface IKrankenkassenList
    {
        /// <summary>
        /// The runtime sends only the DispId, so each value must match the one the server exposes
        /// for that member. Here ktug crosses as a 16-bit VT_I2 value, and the result is the raw
        /// IDispatch pointer wrapped as object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FindByIKAndKTUG([In, MarshalAs(UnmanagedType.BStr)] string ik, [In] short ktug);
        /// <summary>
        /// Unlike the Find... member just above, this one returns an interface pointer wrapped as
        /// KrankenkassenList, so no cast is needed. The same single-object versus list pairing
        /// holds for the VKNR and Ortsname members.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KrankenkassenList FindAllByIKAndKTUG([In, MarshalAs(UnmanagedType.BStr)] string ik, [In] short ktug);
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        object FindByVKNR([In, MarshalAs(UnmanagedType.BStr)] string vknr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)] [return: MarshalAs(UnmanagedType.Interface)]
        KrankenkassenList FindAllByVKNR([In, MarshalAs(UnmanagedType.BStr)] string vknr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FindByOrtsname([In, MarshalAs(UnmanagedType.BStr)] string ortsname);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)] [return: MarshalAs(UnmanagedType.Interface)]
        KrankenkassenList FindAllByOrtsname([In, MarshalAs(UnmanagedType.BStr)] string ortsname);
        /// <summary>
        /// Starts a second DispId group (0x10001–0x10003); FindAllObjects returns an EZObjectList
        /// rather than a KrankenkassenList or DBList.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        EZObjectList FindAllObjects([In, MarshalAs(UnmanagedType.BStr)] string searchstring);
        /// <summary>
        /// bool arguments and results cross as VARIANT_BOOL, where true is -1 and false is 0, and
        /// the runtime maps them back to bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10002)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FindObject([In, MarshalAs(UnmanagedType.BStr)] string searchstring, [In] bool matchPrefix);
        /// <summary>
        /// Takes no arguments, so the DispId alone selects the call; the result comes back as an
        /// untyped IDispatch object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10003)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreateTransientObject();
        /// <summary>
        /// Declared as an ordinary method, so C# callers write get_Item(index) rather than indexer
        /// syntax. index crosses as a 32-bit integer, and the result is wrapped as
        /// TMScript.TMObject.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20017)] [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMObject get_Item([In] int index);
        /// <summary>
        /// preselect is an optional VARIANT. When a C# caller omits it, Type.Missing is passed,
        /// which reaches the server as a missing-argument VARIANT (VT_ERROR with
        /// DISP_E_PARAMNOTFOUND).
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20005)] [return: MarshalAs(UnmanagedType.Interface)]
        DBList Auswahl([In, Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// anzahl is required and precedes the optional preselect, so a caller that leaves out
        /// preselect still supplies anzahl.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20006)] [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMax([In] int anzahl, [In, Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20007)]
        bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20008)]
        bool IsSorted();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20009)] [return: MarshalAs(UnmanagedType.Interface)]
        DBList Copy();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Contains([In, MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// paramArray is a VARIANT passed by reference, so the server may write back into it and
        /// the caller's variable can change after the call. maxEntries is an optional int, which C#
        /// fills with 0 when omitted.
        /// </summary>
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)]
        DBList Select([In, MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional, In] int maxEntries);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000c)] [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMitTitel([In, MarshalAs(UnmanagedType.BStr)] string titel, [Optional, In, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000d)] [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMaxMitTitel([In] int anzahl, [In, MarshalAs(UnmanagedType.BStr)] string titel, [Optional, In, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// orderBy is required here, while paramArray stays an optional by-reference VARIANT, as in
        /// Select and FilteredBy.
        /// </summary>
        [DispId(0x2000e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)]
        DBList SelectOrdered([In, MarshalAs(UnmanagedType.BStr)] string query, [In, MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x2000f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        DBList FilteredBy([In, MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x20010), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DisableEditFunctions();
        /// <summary>
        /// makeBackup and progressTitle are typed as object and cross as VARIANTs. Unlike most
        /// VARIANT parameters on this interface, they carry no Optional attribute, so a caller must
        /// supply them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20011)]
        bool RemoveObjectsFromDB([In, MarshalAs(UnmanagedType.IDispatch)] object wartung, [In, MarshalAs(UnmanagedType.Struct)] object makeBackup, [In, MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Returns an untyped IDispatch object, while the neighbouring selection members return
        /// DBList. paramArray here is by reference and, unlike in Select, not optional.
        /// </summary>
        [DispId(0x20012), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectWithProgress([In, MarshalAs(UnmanagedType.IDispatch)] object wartung, [In, MarshalAs(UnmanagedType.BStr)] string title, [In, MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x20013), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers([Optional, In, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In, MarshalAs(UnmanagedType.Struct)] object @object, [Optional, In, MarshalAs(UnmanagedType.Struct)] object action);
        /// <summary>
        /// toAdd crosses as an IDispatch pointer; a managed object passed here is exposed to the
        /// server through a COM callable wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20014)]
        bool Insert([In, MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        /// <summary>
        /// No range check happens on the managed side; position is forwarded unchanged as a 32-bit
        /// integer.
        /// </summary>
        [DispId(0x20015), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool InsertAt([In] int position, [In, MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20016)]
        bool Remove([In, MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30003)]
        bool IsNull();
    }

    /// <summary>
    /// Same dispinterface pattern with its own IID. Its DispIds fall into two groups,
    /// 0x10004–0x1000d and 0x20002–0x20003, the same values IKuraerztlicheBehandlung uses.
    /// </summary>
    [ComImport, Guid("06AAFB43-7708-11D3-9763-00400564C3EC"), InterfaceType((short) 2), TypeLibType((short) 0x1000)]
    public interface ILaborAuftrag
    {
        /// <summary>
        /// CheckOut reports its outcome as a bool, while CheckIn, UndoCheckOut and SaveChanges
        /// return no value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005)]
        void CheckIn();
        /// <summary>
        /// No managed code runs; the IDispatch pointer is handed to the server, which produces the
        /// bool result.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        /// <summary>
        /// The string comes back as a BSTR, which the runtime copies into a managed string and then
        /// frees.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10009)] [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        void UpdateAllObservers([Optional, In, MarshalAs(UnmanagedType.Struct)] object observer, [In, MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000d)]
        void SaveChanges();
        /// <summary>
        /// HasType (0x20002) and HasDBType (0x1000b) both take a BSTR and return bool but are
        /// distinct members. The list interface uses 0x30002 for its HasType.
        /// </summary>
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
    }

    /// <summary>
    /// Mirrors ILaborAuftrag member for member under a different IID. The two remain separate
    /// managed types, so an object typed as one cannot be used where the other is expected without
    /// a cast.
    /// </summary>
    [ComImport, Guid("5387AA9C-3DC8-494F-8041-CD6108955DAA"), InterfaceType((short) 2), TypeLibType((short) 0x1000)]
    public interface IKuraerztlicheBehandlung
    {
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10009)] [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Same two optional VARIANT arguments as in ILaborAuftrag; omitting both sends two
        /// missing-argument markers.
        /// </summary>
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers([In, MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, In, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// DispId 0x20003 matches IsNull in ILaborAuftrag, while the list interface uses 0x30003
        /// for its IsNull.
        /// </summary>
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
    }
}
