/*
 * Declares IDispatch-only COM interfaces through which managed code calls an Automation server.
 * There are five of them: an exporter and an importer that take a database name and pass objects
 * and lists, an entry-parameter object, a lookup that turns three strings into one, and a
 * searchable, selectable object list. None of them has managed code. The runtime turns each call
 * into IDispatch::Invoke with the member's DispId, passing strings as BSTRs, objects as IDispatch
 * pointers and untyped values as VARIANTs. Several members return DBList,
 * OphthEintragsParameterList, EZObjectList or TMScript.TMObject, so the result of one call can be
 * passed to members of another interface.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// The Guid is the interface ID the server must answer to in QueryInterface.
    /// InterfaceIsIDispatch means members are reached by DispId through Invoke, so their order here
    /// does not matter but each DispId must match the server's. TypeLibType 0x1000 is the
    /// dispatchable type flag.
    /// </summary>
    [Guid("3D4FA5CB-809E-416F-9209-345B956E0622"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, TypeLibType((short) 0x1000)]
    public interface IObjectExporter
    {
        /// <summary>
        /// The name goes across as a BSTR and the server's Boolean result comes back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        bool OpenDestinationDB([MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)][return: MarshalAs(UnmanagedType.IDispatch)]
        object ExportObject([MarshalAs(UnmanagedType.IDispatch)] object @object);
        /// <summary>
        /// The list is taken as a plain IDispatch object, not the DBList type that the importer's
        /// SourceDBList returns, so the compiler does not check what is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        void ExportDBList([MarshalAs(UnmanagedType.IDispatch)] object DBList);
        /// <summary>
        /// DispIds 0x10007 and 0x10008 mean ResetCounters and IstIndividualisierteListe here and in
        /// IObjectImporter, but IsRemoved and UndoCheckOut in IOphthEintragsParameter. A DispId
        /// only has meaning within its own interface, so copy none between them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        void ResetCounters();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        bool IstIndividualisierteListe([MarshalAs(UnmanagedType.BStr)] string className);
        /// <summary>
        /// HasType and IsNull sit at 0x20002 and 0x20003 in the first three interfaces, but at
        /// 0x30002 and 0x30003 in IOphthEintragsParameterList.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
    }

    [Guid("4E7E56BC-2CC9-4DC8-A8E0-263A567225A8"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, TypeLibType((short) 0x1000)]
    public interface IObjectImporter
    {
        /// <summary>
        /// Counterpart of OpenDestinationDB at the same DispId 2, taking the database name as a
        /// BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        bool OpenSourceDB([MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// The return attribute sits in its own section above the method attributes; C# treats this
        /// the same as the single-line layout used elsewhere.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        object ImportObject([MarshalAs(UnmanagedType.IDispatch)] object @object);
        /// <summary>
        /// indexName is a VARIANT, so it may carry a string, number or other Automation value. It
        /// is not Optional, so the compiler makes callers pass something. The result is requested
        /// as the DBList interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)][return: MarshalAs(UnmanagedType.Interface)]
        DBList SourceDBList([MarshalAs(UnmanagedType.BStr)] string className, [MarshalAs(UnmanagedType.Struct)] object indexName);
        /// <summary>
        /// DispId 5 here, not 4 as in ExportDBList, because 4 belongs to SourceDBList in this
        /// interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void ImportDBList([MarshalAs(UnmanagedType.IDispatch)] object DBList);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        void ResetCounters();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        bool IstIndividualisierteListe([MarshalAs(UnmanagedType.BStr)] string className);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
    }

    [Guid("FEB18DE8-6790-4284-934A-E37F63F61B33"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, TypeLibType((short) 0x1000)]
    public interface IOphthEintragsParameter
    {
        /// <summary>
        /// DispIds 0x19 to 0x21 run consecutively; IsRechts writes its value in decimal as 30,
        /// which is 0x1e, so the sequence has no gap.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        bool IsBool();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1a)]
        bool IsDatum();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        bool IsNumerisch();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1c)]
        bool IsNichtNegativ();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1d)]
        bool IsValid();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
        bool IsRechts();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1f)]
        bool IsLinks();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20)]
        bool IsBinokular();
        /// <summary>
        /// The server's BSTR result is converted to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x21)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        /// <summary>
        /// CheckOut reports a bool, while CheckIn and UndoCheckOut return nothing, so only CheckOut
        /// gives the caller a result to test.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        /// <summary>
        /// The other object is passed as IDispatch and the comparison is made by the server, not by
        /// comparing the managed wrappers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are Optional VARIANTs. Leaving them out in C# sends Type.Missing, which
        /// the server sees as an omitted parameter rather than an empty value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
    }

    [Guid("1B3F3308-4431-48A6-BB6C-10459B3B7B0D"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, TypeLibType((short) 0x1000)]
    public interface IPLZManager
    {
        /// <summary>
        /// Invoke passes arguments by position, so the order Strasse, hausNr, wohnort must match
        /// the server's. Swapping two BSTR parameters here would compile and silently change what
        /// the server receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)][return: MarshalAs(UnmanagedType.BStr)]
        string FindPLZ([MarshalAs(UnmanagedType.BStr)] string Strasse, [MarshalAs(UnmanagedType.BStr)] string hausNr, [MarshalAs(UnmanagedType.BStr)] string wohnort);
    }

    [Guid("B8CDABFD-192B-4EA8-908C-4720DA78F250"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, TypeLibType((short) 0x1000)]
    public interface IOphthEintragsParameterList
    {
        /// <summary>
        /// Returns a single IDispatch object, while FindAllByKarteigruppe at DispId 2 returns the
        /// OphthEintragsParameterList interface for the same BSTR key.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)][return: MarshalAs(UnmanagedType.IDispatch)]
        object FindByKarteigruppe([MarshalAs(UnmanagedType.BStr)] string kGrp);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)][return: MarshalAs(UnmanagedType.Interface)]
        OphthEintragsParameterList FindAllByKarteigruppe([MarshalAs(UnmanagedType.BStr)] string kGrp);
        /// <summary>
        /// FindAllObjects returns every match as EZObjectList, while FindObject returns one
        /// IDispatch object, with matchPrefix sent as an Automation Boolean.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10001)][return: MarshalAs(UnmanagedType.Interface)]
        EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10002)][return: MarshalAs(UnmanagedType.IDispatch)]
        object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10003)][return: MarshalAs(UnmanagedType.IDispatch)]
        object CreateTransientObject();
        /// <summary>
        /// Declared as an ordinary method rather than an indexer, so C# callers write get_Item(i);
        /// the result is typed TMScript.TMObject.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20017)][return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMObject get_Item(int index);
        /// <summary>
        /// All four Auswahl forms take an Optional VARIANT preselect. The Max forms put an int
        /// count first, and the MitTitel forms add a BSTR title.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)][return: MarshalAs(UnmanagedType.Interface)]
        DBList Auswahl([MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)][return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMax(int anzahl, [MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        bool IsSorted();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20009)][return: MarshalAs(UnmanagedType.Interface)]
        DBList Copy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000a)]
        bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// maxEntries is Optional with no default, so omitting it sends 0. paramArray is an
        /// Optional ref VARIANT, which C# lets callers omit on COM interfaces, and the server may
        /// write back into it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)][return: MarshalAs(UnmanagedType.Interface)]
        DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray, [Optional] int maxEntries);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000c)][return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)][return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        /// <summary>
        /// Shares Select's query BSTR and optional ref paramArray but has no maxEntries; orderBy is
        /// a second BSTR placed before paramArray.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000e)][return: MarshalAs(UnmanagedType.Interface)]
        DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000f)][return: MarshalAs(UnmanagedType.Interface)]
        DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20010)]
        void DisableEditFunctions();
        /// <summary>
        /// wartung crosses as IDispatch. makeBackup and progressTitle are required VARIANTs, so a
        /// bool or string passed directly is boxed into the VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20011)]
        bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Unlike Select, paramArray here is a ref VARIANT without Optional, so every call must
        /// supply a variable. The result is an IDispatch object, not DBList.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20012)][return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        /// <summary>
        /// All three VARIANTs are Optional and are matched to the server's parameters by position.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20013)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        /// <summary>
        /// Insert, InsertAt and Remove each return the server's bool. InsertAt sends position as a
        /// 32-bit int ahead of the object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20014)]
        bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20015)]
        bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20016)]
        bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        /// <summary>
        /// These DispIds differ from the 0x2000x values the other interfaces use for HasType and
        /// IsNull, so change them only together with the server's type information.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30003)]
        bool IsNull();
    }
}
