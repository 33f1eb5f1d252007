/*
 * Declares three COM-imported classes, each bound by its Guid as CLSID, so that creating one with
 * new asks COM to create the object, and every extern member forwards the call to that object.
 * None of the members has a managed body. Strings cross as BSTRs, object parameters tagged Struct
 * cross as VARIANTs, and IDispatch returns arrive as plain object and must be cast by the caller.
 * The three classes share many member names, but their DispIds differ from class to class.
 */
namespace DalraRo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so the class is reached
    /// through the two interfaces it lists. Its DispIds fall into blocks by upper word: 1–3,
    /// 0x10001–0x10003, 0x20005–0x20017 and 0x30002–0x30003.
    /// </summary>
    [Guid("69BEA6FC-0626-4C12-B4E4-20C4CA8D7CCD"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class LeistungszifferListClass : ILeistungszifferList, LeistungszifferList
    {
        /// <summary>
        /// The DispId has to stay equal to the dispatch ID the COM type uses, or late-bound calls
        /// made by that number reach another member.
        /// </summary>
        [DispId(1)]
        public virtual extern LeistungszifferList FindAllByZiffer([MarshalAs(UnmanagedType.BStr)] string zifferStr);
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByZiffer([MarshalAs(UnmanagedType.BStr)] string zifferStr);
        [DispId(3)]
        public virtual extern LeistungszifferList FindMultipleByZiffer([MarshalAs(UnmanagedType.BStr)] string zifferStr, [MarshalAs(UnmanagedType.BStr)] string sep);
        [DispId(0x10001)]
        public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        /// <summary>
        /// A bool passed as VariantBool crosses as a 16-bit VARIANT_BOOL, so true arrives as -1 and
        /// false as 0.
        /// </summary>
        [DispId(0x10002)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, [MarshalAs(UnmanagedType.VariantBool)] bool matchPrefix);
        /// <summary>
        /// The result comes back as an IDispatch pointer typed only as object, so the caller casts
        /// it to the interface it expects before use.
        /// </summary>
        [DispId(0x10003)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreateTransientObject();
        /// <summary>
        /// The element getter is declared as a plain method and not as a C# indexer, so callers
        /// write get_Item(i) instead of list[i].
        /// </summary>
        [DispId(0x20017)]
        public virtual extern TMScript.TMObject get_Item(int index);
        [DispId(0x20005)]
        public virtual extern DBList Auswahl([Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// If a C# caller leaves out the Optional VARIANT preselect, Type.Missing is passed in its
        /// place.
        /// </summary>
        [DispId(0x20006)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x20007)]
        public virtual extern bool IsEmpty();
        [DispId(0x20008)]
        public virtual extern bool IsSorted();
        [DispId(0x20009)]
        public virtual extern DBList Copy();
        [DispId(0x2000a)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// Because paramArray is a VARIANT passed by ref, the COM side can write back into the
        /// caller's variable. If maxEntries is left out, 0 is sent.
        /// </summary>
        [DispId(0x2000b)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);
        [DispId(0x2000c)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x2000d)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x2000e)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x2000f)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x20010)]
        public virtual extern void DisableEditFunctions();
        /// <summary>
        /// makeBackup and progressTitle are VARIANTs without Optional, so a value has to be
        /// supplied for each, even though both are typed object.
        /// </summary>
        [DispId(0x20011)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Unlike the other Select members, this one returns a bare IDispatch object and not a
        /// DBList, so the caller has to cast the result.
        /// </summary>
        [DispId(0x20012)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x20013)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x20014)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x20015)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x20016)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// The same creatable, interface-only binding applies here. Most of these members also appear
    /// in ListengruppeClass, where each DispId is 0x10000 higher, for example CheckOut is 0x10004
    /// here and 0x20004 there.
    /// </summary>
    [Guid("573F31C2-A440-4629-9438-CA748E4F1E20"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class ListenbesitzerClass : IListenbesitzer, Listenbesitzer
    {
        [DispId(0x1a)]
        public virtual extern void ClearUnterdrueckteAlternativen();
        [DispId(0x1b)]
        public virtual extern bool InsertUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1c)]
        public virtual extern bool RemoveUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1d)]
        public virtual extern bool IsUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        /// <summary>
        /// This is the one DispId written in decimal. 30 equals 0x1e, which continues the run
        /// 0x1a–0x1d above it.
        /// </summary>
        [DispId(30)]
        public virtual extern string FindBezeichnungFromOPSListe([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
        [DispId(0x10004)]
        public virtual extern bool CheckOut();
        [DispId(0x10005)]
        public virtual extern void CheckIn();
        [DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x10009)]
        public virtual extern string RefAsString();
        [DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d)]
        public virtual extern void SaveChanges();
        [DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Unlike ListenbesitzerClass, this class adds SetKVBereich at DispId 4.
    /// </summary>
    [Guid("15E9113B-F964-4893-8566-EF2C37EE908A"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class ListengruppeClass : IListengruppe, Listengruppe
    {
        /// <summary>
        /// The parameter is a 16-bit short, so a value outside −32768..32767 cannot be passed
        /// without an explicit narrowing cast on the caller's side.
        /// </summary>
        [DispId(4)]
        public virtual extern bool SetKVBereich(short nNewValue);
        [DispId(0x1001a)]
        public virtual extern void ClearUnterdrueckteAlternativen();
        [DispId(0x1001b)]
        public virtual extern bool InsertUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001c)]
        public virtual extern bool RemoveUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001d)]
        public virtual extern bool IsUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001e)]
        public virtual extern string FindBezeichnungFromOPSListe([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
        [DispId(0x20004)]
        public virtual extern bool CheckOut();
        [DispId(0x20005)]
        public virtual extern void CheckIn();
        [DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007)]
        public virtual extern bool IsRemoved();
        [DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x20009)]
        public virtual extern string RefAsString();
        [DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull use 0x30002 and 0x30003 here and in LeistungszifferListClass, but
        /// 0x20002 and 0x20003 in ListenbesitzerClass. A DispId must therefore be copied together
        /// with its class and never reused across classes by member name.
        /// </summary>
        [DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003)]
        public virtual extern bool IsNull();
    }
}
