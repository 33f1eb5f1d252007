/*
 * Declares three late-bound COM interfaces through which managed code calls into an external
 * component. Two of them describe single records and share the same check-out, check-in, identity,
 * persistence and type-test methods; the third describes a list of such records with lookup,
 * selection, editing and deletion methods. Every member is dispatched through IDispatch by its
 * DispId, so the numbers in the attributes decide which server method runs, not the method names
 * or their order. Strings cross as BSTR, arguments marked IDispatch must expose that interface,
 * and parameters marshaled as Struct travel as VARIANT.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using TMScript;
    
    /// <summary>
    /// InterfaceType(2) is InterfaceIsIDispatch and TypeLibType(4096) is 0x1000, the dispatchable
    /// flag, so the runtime binds calls by DispId rather than by vtable slot; the Guid must match
    /// the interface id the server answers to, or casting a COM object to this type fails.
    /// </summary>
    [Guid("FD9A6A80-0093-4763-9AA6-AD3DB00EBB35"), TypeLibType(4096), ComImport, InterfaceType(2)]
    public interface ILaborwert
    {
        /// <summary>
        /// 65540 is 0x10004, the first of a run from 0x10004 to 0x1000d that continues through
        /// SaveChanges. The last two members jump to 0x20002 and 0x20003, so a new member must use
        /// a DispId the server actually defines, not simply the next free number.
        /// </summary>
        [DispId(65540), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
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
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Repeats the record members of ILaborwert and adds IsEmpty and AsString, but every shared
    /// member has a DispId 0x10000 higher: CheckOut is 0x20004 here and 0x10004 there. A signature
    /// copied between these two interfaces needs its DispId renumbered, or it reaches the wrong
    /// server method.
    /// </summary>
    [ComImport, TypeLibType(0x1000), Guid("9932A0D3-7B00-11D3-9768-00400564C3EC"), InterfaceType(2)]
    public interface ILangRezeptBasis
    {
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsEmpty();
        /// <summary>
        /// sep is passed to the server as a BSTR and the returned BSTR comes back as a managed
        /// string; how sep is placed between values is decided by the server.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString([MarshalAs(UnmanagedType.BStr)] string sep);
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Describes a list of records. Key lookups return either single objects or narrower lists, the
    /// Auswahl, Select and FilteredBy families return DBList results, and Insert, InsertAt and
    /// Remove report their outcome as bool.
    /// </summary>
    [ComImport, InterfaceType(2), Guid("1BCF3102-5251-11D4-984D-00400564C3EC"), TypeLibType(0x1000)]
    public interface ILangRezeptBasisList
    {
        /// <summary>
        /// The FindBy methods return a match as a plain object bound through IDispatch, while the
        /// FindAllBy counterparts with the same key return a typed LangRezeptBasisList, so single
        /// results need a cast before typed use.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.IDispatch)]
        object FindByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)][return: MarshalAs(UnmanagedType.Interface)]
        LangRezeptBasisList FindAllByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.IDispatch)]
        object FindByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)][return: MarshalAs(UnmanagedType.Interface)]
        LangRezeptBasisList FindAllByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        [DispId(0x10001), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10002)][return: MarshalAs(UnmanagedType.IDispatch)]
        object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [return: MarshalAs(UnmanagedType.IDispatch)][MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10003)]
        object CreateTransientObject();
        /// <summary>
        /// SpecialName marks this as the getter of an indexed Item property with DispId 0x20017;
        /// the int index is sent to the server without any range check on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0x20017)][return: MarshalAs(UnmanagedType.Interface)]
        TMObject get_Item(int index);
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        DBList Auswahl([MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        /// <summary>
        /// anzahl is sent as a 32-bit int ahead of the optional preselect VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)][DispId(0x20006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList AuswahlMax(int anzahl, [MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsEmpty();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSorted();
        [return: MarshalAs(UnmanagedType.Interface)][MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20009)]
        DBList Copy();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// paramArray is passed by reference as a VARIANT, so the server can read it and replace
        /// it. maxEntries is an Optional int, and when a C# caller leaves it out it is sent as 0.
        /// </summary>
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray, [Optional] int maxEntries);
        [return: MarshalAs(UnmanagedType.Interface)][MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000c)]
        DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [DispId(0x2000e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        [DispId(0x2000f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        [DispId(0x20010), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DisableEditFunctions();
        /// <summary>
        /// Unlike the Optional VARIANTs elsewhere, makeBackup and progressTitle are not Optional,
        /// so every caller must supply all three arguments.
        /// </summary>
        [DispId(0x20011), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Also takes paramArray by reference, here without Optional, and returns its result as an
        /// untyped IDispatch object rather than a DBList.
        /// </summary>
        [DispId(0x20012), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x20013), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20014)]
        bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        /// <summary>
        /// position is sent as a plain int, and the managed side applies no bounds check; whether
        /// an out-of-range value fails is decided by the server through the bool result.
        /// </summary>
        [DispId(0x20015), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x20016), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
