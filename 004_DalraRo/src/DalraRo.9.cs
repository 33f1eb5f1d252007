/*
 * Declares three COM-imported classes whose methods all have extern bodies, so no logic runs in
 * managed code. Constructing an instance creates the COM object registered under that class's
 * Guid, and the runtime forwards each call to that object. Strings cross as BSTRs. Object
 * arguments marked IDispatch cross as dispatch pointers, and those marked Struct cross as
 * VARIANTs. The two entry classes offer type checks, indexed string entries, checkout, saving and
 * observer notification; the list class returns further lists or late-bound objects from lookups,
 * filters and selections. The managed wrapper holds no state; everything lives in the COM object
 * behind each instance.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Constructing this class creates the COM class registered under this Guid, and the
    /// constructor throws a COMException when no such class is registered. The class exposes no
    /// class interface of its own, so callers reach its methods through the interfaces in its base
    /// list.
    /// </summary>
    [ClassInterface((short) 0), Guid("1F944954-D5F2-11D2-96C3-00400564C3EC"), ComImport, TypeLibType((short) 2)]
    public class LeistungszifferClass : ILeistungsziffer, Leistungsziffer
    {
        /// <summary>
        /// The managed side keeps no record of whether a checkout is open, so the pairing of
        /// CheckOut, CheckIn and UndoCheckOut is tracked entirely by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        public virtual extern void CheckIn();
        /// <summary>
        /// The COM side returns a VARIANT_BOOL, which the marshaler turns into a .NET bool, so any
        /// nonzero value reads as true.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        public virtual extern void ClearWunschzusatzTypenInhalte();
        /// <summary>
        /// The type name crosses as a BSTR. A null string crosses as a null BSTR rather than an
        /// empty one, so the COM side sees a different value for null than for an empty string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30003)]
        public virtual extern bool IsNull();
        /// <summary>
        /// The argument crosses as an IDispatch pointer, so the comparison happens on the COM side
        /// and not by .NET reference equality between wrappers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// The returned BSTR is copied into a new managed string and then freed by the marshaler,
        /// so the caller owns only the managed copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        /// <summary>
        /// The index is a short, so the highest position these readers can reach is 32767.
        /// WunschzusatzInhalt below reads the string at the same index that this method reads.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WunschzusatzTyp(short zeroBasedIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WunschzusatzInhalt(short zeroBasedIndex);
        /// <summary>
        /// This method takes an int index while the readers above take short. An index such as
        /// 40000 fits here but cannot be passed to WunschzusatzTyp or WunschzusatzInhalt.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern bool removeAtWunschzusatz(int index);
        /// <summary>
        /// Takes both strings of one entry in a single call without a position; Wunschzusatz below
        /// takes an explicit short index for the same two strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern bool InsertWunschzusatz([MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        /// <summary>
        /// Both parameters are optional VARIANTs. An omitted object-typed optional argument is
        /// passed by C# as Type.Missing, which reaches COM as a missing-parameter VARIANT rather
        /// than as null.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        /// <summary>
        /// Writes both strings at one caller-chosen short index, so the same 32767 ceiling applies
        /// as for the readers above.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern bool Wunschzusatz(short zeroBasedIndex, [MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
    }

    /// <summary>
    /// Created from its own Guid in the same way as the class above. It shares the checkout,
    /// persistence and observer calls, but its editable content is a sequence of single strings
    /// rather than pairs of strings.
    /// </summary>
    [Guid("88F4D355-0EAA-11D3-96F8-00400564C3EC"), TypeLibType((short) 2), ClassInterface((short) 0), ComImport]
    public class LangRezeptEintragClass : ILangRezeptEintrag, LangRezeptEintrag
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40003)]
        public virtual extern bool IsNull();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// The row calls differ in what they report: clearRpZeilen and removeRpZeileAt return
        /// nothing, while insertRpZeile and insertRpZeileAt return a bool. Positions are short, so
        /// they stop at 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern void clearRpZeilen();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        public virtual extern bool insertRpZeile([MarshalAs(UnmanagedType.BStr)] string neueZeile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void removeRpZeileAt(short index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern bool insertRpZeileAt(short index, [MarshalAs(UnmanagedType.BStr)] string neueRpZeile);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        public virtual extern bool IsEmpty();
        /// <summary>
        /// The separator crosses as a BSTR, and the result is copied into a new managed string. A
        /// null separator arrives on the COM side as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString([MarshalAs(UnmanagedType.BStr)] string sep);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30008)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000a)]
        public virtual extern bool IsPersistent();
        /// <summary>
        /// Takes two optional VARIANTs here, whereas the list class below takes a third one between
        /// observer and action, so the two signatures cannot be swapped.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000d)]
        public virtual extern void SaveChanges();
    }

    /// <summary>
    /// Created from its own Guid like the entry classes. Its lookups either return another list of
    /// the same interface, which can be searched again, or a single late-bound object typed only as
    /// object.
    /// </summary>
    [ComImport, ClassInterface((short) 0), Guid("1BCF3103-5251-11D4-984D-00400564C3EC"), TypeLibType((short) 2)]
    public class LangRezeptBasisListClass : ILangRezeptBasisList, LangRezeptBasisList
    {
        /// <summary>
        /// The All variants return the LangRezeptBasisList interface itself, so a result can be
        /// narrowed further with these same calls. FindByPharmazentralnummer and FindByKuerzel
        /// return a bare IDispatch object that callers must cast or use late-bound.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern LangRezeptBasisList FindAllByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern LangRezeptBasisList FindAllByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        /// <summary>
        /// FindAllObjects returns the broader EZObjectList interface rather than this list's own
        /// interface. FindObject returns a single IDispatch object, and its matchPrefix flag
        /// crosses as a VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10002)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10003)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreateTransientObject();
        /// <summary>
        /// Declared as a plain method, so C# callers write get_Item(index) rather than using an
        /// indexer. The result is typed as the TMScript.TMObject interface and not as this list's
        /// element type.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMObject get_Item(int index);
        /// <summary>
        /// preselect is an optional VARIANT that passes Type.Missing when omitted. AuswahlMax and
        /// the MitTitel variants add an int count and a BSTR title before it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Auswahl([Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        public virtual extern bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        public virtual extern bool IsSorted();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Copy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000a)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// paramArray is passed by reference as a VARIANT, so the caller must supply an assignable
        /// variable, which the COM side may write back into. Omitting maxEntries passes 0, because
        /// an optional int with no default value takes default(int).
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray, [Optional] int maxEntries);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        /// <summary>
        /// Uses the same by-reference paramArray as Select, adds orderBy as a separate BSTR and has
        /// no maxEntries limit.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        /// <summary>
        /// Takes a query and a by-reference paramArray like Select, but without an entry limit or
        /// ordering argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20010)]
        public virtual extern void DisableEditFunctions();
        /// <summary>
        /// makeBackup and progressTitle are VARIANTs without Optional, so callers must pass both as
        /// boxed values such as true or a string, while wartung crosses as IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20011)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Unlike Select, this returns a late-bound IDispatch object rather than a DBList, and its
        /// paramArray is by reference and not optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20012)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        /// <summary>
        /// All three parameters are optional VARIANTs, and each omitted one reaches COM as a
        /// missing-parameter VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20013)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        /// <summary>
        /// Objects cross as IDispatch pointers. InsertAt takes an int position, unlike the short
        /// indexes of the entry classes, so positions above 32767 are expressible here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20014)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20015)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20016)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30003)]
        public virtual extern bool IsNull();
    }
}
