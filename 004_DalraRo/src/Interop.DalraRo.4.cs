/*
 * Declares three COM-created classes that have no managed bodies: each extern member is marked
 * InternalCall on a ComImport type, so the runtime forwards every call to the native object
 * created under the class Guid. The list class offers lookups by code or abbreviation, a check
 * that writes messages back into a by-ref VARIANT, selection and query methods that return further
 * lists, and insert and remove operations. The two object classes share check-out, check-in,
 * identity, persistence, observer and save members. Data crosses the boundary as BSTR strings,
 * VARIANTs, IDispatch or interface pointers, as each MarshalAs attribute sets, and no fields hold
 * state on the managed side.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Guid is the class id the runtime uses to create the native object when this class is
    /// instantiated with new; FCanCreate marks it creatable, and ClassInterfaceType.None means no
    /// extra class interface is generated, so members are reached through the types listed after
    /// the colon.
    /// </summary>
    [Guid("A08BB2A5-17DF-4285-9B62-BD7F533BE665")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class DiagnoseListClass : IDiagnoseList, DiagnoseList
    {
        /// <summary>
        /// Returns a typed list interface, unlike FindByIcdCode below, which hands back a bare
        /// IDispatch object that the caller must cast or late-bind; the code string is marshalled
        /// as a BSTR.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DiagnoseList FindAllByIcdCode([MarshalAs(UnmanagedType.BStr)] string icdCodeStr);
        /// <summary>
        /// DispId values such as 2 must match the ids the native object reports, because late-bound
        /// IDispatch callers invoke members by these numbers rather than by name.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByIcdCode([MarshalAs(UnmanagedType.BStr)] string icdCodeStr);
        /// <summary>
        /// meldungen is a VARIANT passed by reference, so whatever the native side writes into it
        /// replaces the caller's object after the call; behandlungsfall goes across as an interface
        /// pointer.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Pruefe([MarshalAs(UnmanagedType.Interface)] behandlungsfall behandlungsfall, [MarshalAs(UnmanagedType.Struct)] ref object meldungen);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DiagnoseList FindAllByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65537)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        /// <summary>
        /// matchPrefix is passed as a plain bool; how the search string is matched is decided
        /// entirely on the native side.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(65538)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [DispId(65539)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern object CreateTransientObject();
        /// <summary>
        /// SpecialName marks this as the getter of an Item property rather than an ordinary method;
        /// index is passed unchanged as an int, so no range check happens on the managed side.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(131095)]
        public virtual extern TMScript.TMObject get_Item(int index);
        /// <summary>
        /// preselect is an optional VARIANT; when a C# caller omits it, Type.Missing is passed,
        /// which COM receives as a missing-parameter VARIANT rather than as null.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        public virtual extern DBList Auswahl([MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [DispId(131078)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        public virtual extern bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131080)]
        public virtual extern bool IsSorted();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Copy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// Omitting maxEntries passes 0, the default for int, because no default value is declared;
        /// paramArray is a by-ref VARIANT, so the native side may change it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(131083)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// The order clause travels as its own BSTR; unlike Select, this variant takes no
        /// maxEntries argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131086)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(131087)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        /// <summary>
        /// Returns nothing, so a caller cannot tell from this call alone whether editing was turned
        /// off.
        /// </summary>
        [DispId(131088)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DisableEditFunctions();
        /// <summary>
        /// makeBackup and progressTitle are VARIANTs rather than bool and string, so any value can
        /// be passed and its meaning is settled natively; wartung goes across as IDispatch.
        /// </summary>
        [DispId(131089)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Returns an untyped IDispatch object, unlike Select, which returns a DBList interface, so
        /// callers must cast the result themselves.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131090)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        /// <summary>
        /// All three arguments are optional VARIANTs; this list version takes an extra object
        /// argument that the two-argument UpdateAllObservers on the object classes below lacks.
        /// </summary>
        [DispId(131091)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        /// <summary>
        /// Insert, InsertAt and Remove take the element as IDispatch, so any COM object can be
        /// passed without a compile-time type check; each returns the native bool result.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131092)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(131093)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(131094)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        public virtual extern bool IsNull();
    }
}

namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Same creation setup as the list class, but with its own class id; the types after the colon
    /// supply the member contract.
    /// </summary>
    [Guid("1E52D7AB-6CF7-402F-934D-B5942645B0EE")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class DienstplanClass : IDienstplan, Dienstplan
    {
        /// <summary>
        /// Indexed property getter keyed by date; a DateTime argument is marshalled to COM as a
        /// DATE value by default, so it reaches the native side as an OLE Automation date.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(8)]
        [SpecialName]
        public virtual extern TagesplanMitDatum get_TagesplanMitDatum(DateTime Datum);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void InsertTagesplanMitDatum([MarshalAs(UnmanagedType.Interface)] TagesplanMitDatum TagesplanMitDatum);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void RemoveTagesplan(DateTime Datum);
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveTagesplaeneVor(DateTime Datum);
        /// <summary>
        /// The clone is produced on the native side and returned as a Dienstplan interface; the
        /// managed wrapper has no state of its own to copy.
        /// </summary>
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern Dienstplan Clone();
        /// <summary>
        /// CheckOut reports a bool while CheckIn and UndoCheckOut return nothing, so only the
        /// check-out outcome reaches the caller; any ordering between these calls is enforced
        /// natively, not here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The reference comes back as a BSTR and is converted to a managed string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern string RefAsString();
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// When a C# caller omits either optional VARIANT, Type.Missing is passed in its place.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// Here HasType and IsNull use ids 131074 and 131075, not 196610 and 196611 as in the other
        /// two classes, so ids cannot be copied between classes.
        /// </summary>
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}

namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// A third creatable class with its own id; apart from IstDTAUmsatz, each of its members also
    /// appears in DienstplanClass, but under different DispId numbers, for example CheckOut at
    /// 131076 instead of 65540.
    /// </summary>
    [Guid("B94AD1DA-7A66-481C-8DFD-4D184E72DD4F")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class DirekterUmsatzClass : IDirekterUmsatz, DirekterUmsatz
    {
        /// <summary>
        /// Takes no arguments, so its bool answer comes only from the native object's own state.
        /// </summary>
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IstDTAUmsatz();
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        public virtual extern void CheckIn();
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        public virtual extern bool IsRemoved();
        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();
        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131085)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull reuse 196610 and 196611, the same ids as in DiagnoseListClass, while
        /// the other members here differ from both classes.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
