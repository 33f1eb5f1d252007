/*
 * Declares three COM coclass wrappers whose methods have no managed body: each is an extern stub
 * that the runtime forwards to the native object created from the class's GUID. Constructing one
 * of these classes with new asks COM for an instance of that class id, and every call then crosses
 * into the native component, with strings marshaled as BSTRs, object arguments as IDispatch or
 * VARIANT and typed results as COM interface pointers. MedikamentListClass hands back
 * MedikamentList, DBList and EZObjectList interfaces and single entries as IDispatch objects, so
 * the result of one call can feed the next without a managed copy. DispIds belong to each
 * interface, so the same member name can carry different ids in different classes.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ComImport with this Guid makes the runtime create the object through COM, using the Guid as
    /// class id; FCanCreate marks the class as creatable, and ClassInterfaceType.None means no
    /// class interface is generated, so members are reached through IMedikament and Medikament.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("300547B5-BE47-41C4-BECA-00FA2B08F17C")]
    [ComImport]
    [System.Runtime.InteropServices.ClassInterface(ClassInterfaceType.None)]
    public class MedikamentClass : IMedikament, Medikament
    {
        /// <summary>
        /// Every member in these classes is extern with InternalCall and the Runtime code type, so
        /// the runtime supplies the call and dispatches it to the COM object; changing a signature
        /// or a MarshalAs here changes what is sent to the native side, which must still match the
        /// type library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(12)]
        public virtual extern bool IsOberhalbUnteresPreisdrittel();
        /// <summary>
        /// bezugsDatum has no MarshalAs, so the default COM conversion applies and the DateTime
        /// crosses as an OLE Automation DATE.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsPreislinieGueltig(DateTime bezugsDatum);
        /// <summary>
        /// fall goes across as an IDispatch pointer, so any COM-visible object can be passed; the
        /// result comes back as a TMScript.TMMoney interface pointer rather than a number, so the
        /// amount is read through that interface.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney Zuzahlungsbetrag([MarshalAs(UnmanagedType.IDispatch)] object fall);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(15)]
        public virtual extern bool IsVermutlichZuzahlungsfrei();
        /// <summary>
        /// Ids from 0x20004 share the high word 0x2 with the other generic object members below,
        /// apart from the 12 to 15 range of this class's own methods; the values must stay as they
        /// are because late-bound callers look members up by id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The returned BSTR is converted by the marshaler into a managed string, and the marshaler
        /// frees the native copy.
        /// </summary>
        [DispId(0x20009)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x2000b)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both parameters are VARIANTs marked Optional, so a caller may leave them out and the COM
        /// side receives them as missing.
        /// </summary>
        [DispId(0x2000c)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull use 0x30002 and 0x30003 here and in MedikamentListClass, but 0x20002
        /// and 0x20003 in NamensdatenClass, so an id is only meaningful for the interface it
        /// belongs to.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Follows the same pattern as MedikamentClass: the Guid serves as the COM class id, the class
    /// is creatable and has no class interface, and members are reached through IMedikamentList and
    /// MedikamentList.
    /// </summary>
    [ComImport]
    [Guid("1BCF30F7-5251-11D4-984D-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class MedikamentListClass : IMedikamentList, MedikamentList
    {
        /// <summary>
        /// The single lookups return a bare IDispatch object, while the FindAll variants at ids 3
        /// and 8 return a MedikamentList interface; a caller needing Medikament members casts the
        /// object, which makes the runtime query the COM object for that interface.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object FindByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MedikamentList FindAllByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(4)]
        public virtual extern object FindOrCopyFromStammByPZN([MarshalAs(UnmanagedType.BStr)] string pznString);
        /// <summary>
        /// pznList is passed as a StringList interface pointer, so the caller must hold a COM
        /// StringList, not a managed string array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MedikamentList FindOrCopyFromStammByPZNList([MarshalAs(UnmanagedType.Interface)] StringList pznList);
        /// <summary>
        /// medikamentenListe arrives as a generic DBList interface, and the result comes back typed
        /// as MedikamentList.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MedikamentList FindOrInsertFromMedListe([MarshalAs(UnmanagedType.Interface)] DBList medikamentenListe);
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object FindByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern MedikamentList FindAllByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        /// <summary>
        /// FindAllObjects returns an EZObjectList, while FindObject below returns an IDispatch
        /// object; FindObject's matchPrefix has no MarshalAs, so on this COM call the bool crosses
        /// as a VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x10002)]
        public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [DispId(0x10003)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object CreateTransientObject();
        /// <summary>
        /// SpecialName marks get_Item as a property getter, but no property is declared in this
        /// class, so C# callers invoke get_Item(index) directly; it returns the generic
        /// TMScript.TMObject interface, not Medikament.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(0x20017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMObject get_Item(int index);
        /// <summary>
        /// preselect is an optional VARIANT; AuswahlMax, AuswahlMitTitel and AuswahlMaxMitTitel
        /// keep it last and only add anzahl and titel in front of it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20005)]
        public virtual extern DBList Auswahl([MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [DispId(0x20006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// The bool results here and on the other members have no MarshalAs, so they cross as
        /// VARIANT_BOOL and are converted to a managed bool.
        /// </summary>
        [DispId(0x20007)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEmpty();
        [DispId(0x20008)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSorted();
        [DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern DBList Copy();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2000a)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// paramArray is a VARIANT passed by ref, so the COM side may replace it and the caller
        /// sees the new value after the call; maxEntries is an Optional int placed after it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x2000c)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// SelectOrdered and FilteredBy follow Select's layout, with the BSTR query first and the
        /// optional by-ref VARIANT parameters last.
        /// </summary>
        [DispId(0x2000e)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        [DispId(0x2000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        [DispId(0x20010)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DisableEditFunctions();
        /// <summary>
        /// makeBackup and progressTitle are VARIANTs without Optional, so a C# call must supply
        /// both even though they are typed object; wartung goes across as IDispatch.
        /// </summary>
        [DispId(0x20011)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Unlike Select, paramArray here is by ref but not Optional, and the result is an untyped
        /// IDispatch object rather than a DBList.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x20012)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        /// <summary>
        /// This overload of UpdateAllObservers takes three VARIANTs at id 0x20013, unlike the
        /// two-parameter form on the single objects; all three may be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20013)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object @object, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x20014)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        /// <summary>
        /// position is a plain int with no MarshalAs; the bool result of InsertAt, like that of
        /// Insert and Remove, crosses as VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20015)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x20016)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [DispId(0x30002)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// A creatable COM class reached through INamensDaten and Namensdaten; the Guid is its class id
    /// and no class interface is generated.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("B9218565-B989-11D1-945C-0040055DBCBC")]
    public class NamensdatenClass : INamensDaten, Namensdaten
    {
        /// <summary>
        /// formatStr is an optional BSTR, and the returned BSTR is turned into a managed string by
        /// the marshaler.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string AsString([MarshalAs(UnmanagedType.BStr), Optional] string formatStr);
        /// <summary>
        /// The generic object members here use ids of the form 0x1000x, where MedikamentClass uses
        /// 0x2000x for the same names, so ids cannot be copied from one class to another.
        /// </summary>
        [DispId(0x10004)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10009)]
        public virtual extern string RefAsString();
        [DispId(0x1000a)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x1000c)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit at 0x20002 and 0x20003 in this class, one level below their ids
        /// in the two Medikament classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003)]
        [MethodImpl(MethodImplOptions.InternalCall|MethodImplOptions.PreserveSig, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
