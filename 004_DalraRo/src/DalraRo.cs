/*
 * Declares three COM classes whose members have no managed body, so every call goes to a COM
 * object the runtime creates from the class GUID. The MarshalAs attributes decide how each
 * argument crosses: strings go as BSTRs, and typed arguments go as interface pointers. Arguments
 * declared as object go either through IDispatch or as VARIANTs (UnmanagedType.Struct). Two entity
 * classes, one with doctor, right, facility and calendar-view collections and one with
 * bank-connection members, share a block of members with the same names but different dispatch
 * IDs. The list class adds lookup, selection, query and insert/remove members that return further
 * list interfaces or plain dispatch objects.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{


    /// <summary>
    /// Creating this class with new makes the runtime create the COM object registered under this
    /// GUID as its CLSID, which FCanCreate allows. ClassInterfaceType.None generates no extra class
    /// interface, so callers reach the members through IBenutzer or Benutzer.
    /// </summary>
    [ComImport, Guid("58BBCD74-F30E-11D2-96DB-00400564C3EC")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class BenutzerClass : IBenutzer, Benutzer
    {
        /// <summary>
        /// InternalCall hands each extern member to the runtime, which routes the call to the COM
        /// object. DispId gives the ID that late-bound IDispatch callers use, so it must equal the
        /// COM type's own ID for this member. The praxisarzt argument is passed as an interface
        /// pointer.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt neuerBenutzerArzt);

        /// <summary>
        /// The string goes out as a COM BSTR, and no managed code inspects it first. The bool
        /// result is whatever the COM object reports.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertRecht([MarshalAs(UnmanagedType.BStr)] string neuesBenutzerRecht);

        /// <summary>
        /// Uses the same marshaling as insertArzt, so the argument must also implement the
        /// praxisarzt interface.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt benutzerArzt);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern bool removeRecht([MarshalAs(UnmanagedType.BStr)] string benutzerRecht);

        /// <summary>
        /// These clear members take no arguments and return nothing, so callers get no result value
        /// to check afterwards.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void clearAerzte();

        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void clearRechte();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern void KennwortAendern();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern void clearBehandlungseinrichtungen();

        /// <summary>
        /// The argument must implement TMScript.TMObject from the referenced TMScript namespace,
        /// because it is passed as that interface pointer and not through IDispatch.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertBehandlungseinrichtung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject neueBfEinrichtung);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(25)]
        public virtual extern bool removeBehandlungseinrichtung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject bfEinrichtung);

        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void clearTerminkalenderansichten();

        /// <summary>
        /// The insert and remove pair for Terminkalenderansicht returns bool, like the other insert
        /// and remove pairs in this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(27)]
        public virtual extern bool insertTerminkalenderansicht([MarshalAs(UnmanagedType.Interface)] Terminkalenderansicht neueAnsicht);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(28)]
        public virtual extern bool removeTerminkalenderansicht([MarshalAs(UnmanagedType.Interface)] Terminkalenderansicht ansicht);

        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearRepraesentierterArzt();

        /// <summary>
        /// Declared as object so that any argument compiles. At the call, the argument is exposed
        /// through IDispatch, so it must be a COM-visible object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern bool HatZugriffAuf([MarshalAs(UnmanagedType.IDispatch)] object behandlungsfall);

        /// <summary>
        /// From here to IsNull the members repeat by name in BerufsgenossenschaftClass but with
        /// other IDs, for example 65540 here versus 131076 there for CheckOut. IDs therefore belong
        /// to each class and cannot be copied between them.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The @ prefix lets the C# keyword object serve as the parameter name. The argument
        /// crosses through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The return-targeted MarshalAs applies to the result, so the BSTR returned by the COM
        /// object arrives as a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();

        /// <summary>
        /// Takes a BSTR type name and returns a bool, like HasType further down, which has its own
        /// dispatch ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// HasType uses dispatch ID 131074 here, while the other two classes use 196610 for the
        /// same name.
        /// </summary>
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Created the same way as BenutzerClass but under its own CLSID. Apart from the shared block,
    /// it declares only the bank-connection clear, insert and remove members.
    /// </summary>
    [Guid("4044557E-D6BD-11D2-96C4-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class BerufsgenossenschaftClass : IBerufsgenossenschaft, Berufsgenossenschaft
    {
        /// <summary>
        /// This clear also returns nothing. The insert and remove members that follow take
        /// TMScript.TMObject interface pointers and return bool.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void clearBankverbindungen();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool insertBankverbindung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject neueBankverbindung);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeBankverbindung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject alteBankverbindung);

        /// <summary>
        /// The shared block starts here with IDs shifted from BenutzerClass. CheckOut is 131076
        /// here versus 65540 there, and the same offset of 65536 holds for each member through
        /// SaveChanges.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131076)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131078)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The result BSTR is converted to a managed string.
        /// </summary>
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();

        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Has the same two optional VARIANT parameters as the BenutzerClass version.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131084)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// HasType and IsNull carry the same IDs as in BerufsgenossenschaftListClass: 196610 and
        /// 196611.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// This COM list class is created under its own CLSID. Depending on the member, results come
    /// back as the typed interfaces BerufsgenossenschaftList, EZObjectList and DBList, or as plain
    /// objects through IDispatch.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("69F0E601-26CD-4413-A5FE-6EA364D0B739")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class BerufsgenossenschaftListClass : IBerufsgenossenschaftList, BerufsgenossenschaftList
    {
        /// <summary>
        /// Returns a typed BerufsgenossenschaftList. FindByIK below returns a plain object through
        /// IDispatch instead, so its callers must cast the result or use late binding.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern BerufsgenossenschaftList FindAllByIK([MarshalAs(UnmanagedType.BStr)] string ikString);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByIK([MarshalAs(UnmanagedType.BStr)] string ikString);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(65537)]
        public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);

        /// <summary>
        /// Unlike FindAllObjects, this takes a second flag, matchPrefix, passed as a plain bool
        /// alongside the BSTR search string. It returns a single object through IDispatch.
        /// </summary>
        [DispId(65538)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);

        /// <summary>
        /// Takes no arguments and returns a plain dispatch object, not a typed interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65539)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreateTransientObject();

        /// <summary>
        /// SpecialName marks this as the getter of an Item property taking an int index. It returns
        /// the element as a TMScript.TMObject interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(131095)]
        [SpecialName]
        public virtual extern TMScript.TMObject get_Item(int index);

        /// <summary>
        /// preselect is an optional VARIANT. AuswahlMax and the MitTitel variants below keep this
        /// argument last, after their count and title arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(131077)]
        public virtual extern DBList Auswahl([Optional, MarshalAs(UnmanagedType.Struct)] object preselect);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131078)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);

        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEmpty();

        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSorted();

        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Copy();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);

        /// <summary>
        /// paramArray is passed by ref as a VARIANT, so the COM object can replace it and the
        /// caller's variable sees the change. An omitted maxEntries arrives as 0, the default for
        /// int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131083)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);

        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);

        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);

        /// <summary>
        /// Like Select, but with a second BSTR, orderBy, before the by-ref paramArray. It has no
        /// maxEntries argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131086)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);

        /// <summary>
        /// Takes a BSTR query and an optional by-ref VARIANT paramArray, and returns another
        /// DBList.
        /// </summary>
        [DispId(131087)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);

        [DispId(131088)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DisableEditFunctions();

        /// <summary>
        /// None of the three parameters is Optional, so callers must supply wartung through
        /// IDispatch and makeBackup and progressTitle as VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131089)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);

        /// <summary>
        /// Here paramArray is by ref but not Optional, so callers must always pass a variable. The
        /// result is a plain IDispatch object, not a DBList as from Select.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131090)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131091)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [DispId(131092)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);

        /// <summary>
        /// position is a plain int passed before the IDispatch item. Like Insert, it returns bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131093)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);

        [DispId(131094)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
