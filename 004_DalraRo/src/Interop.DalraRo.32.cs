/*
 * Declares a runtime-callable wrapper for a COM list class. Every member is an extern stub with no
 * managed body, so the runtime forwards each call to the COM object created from the class GUID.
 * The class implements both named interfaces, and its members are numbered in separate DispId
 * ranges: 1 to 4 for the lookups by lab abbreviation and order number, 0x10001 upward for object
 * search and creation, 0x20005 upward for list selection and editing, and 0x30002 upward for type
 * checks.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using TMScript;

    /// <summary>
    /// ComImport with this Guid makes new LaborIdentListClass() create the COM object by that class
    /// id rather than a managed instance. TypeLibType 2 is the FCanCreate flag. ClassInterface 0 is
    /// ClassInterfaceType.None, so no class interface is generated and callers reach members only
    /// through the implemented interfaces.
    /// </summary>
    [TypeLibType((short) 2), Guid("1BCF3100-5251-11D4-984D-00400564C3EC"), ComImport, ClassInterface((short) 0)]
    public class LaborIdentListClass : ILaborIdentList, LaborIdentList
    {
        /// <summary>
        /// Returns an IDispatch pointer typed as plain object, so the result is late-bound and the
        /// caller must cast it or use dynamic. The abbreviation crosses as a BSTR.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(1)]
        public virtual extern object FindByLabor([MarshalAs(UnmanagedType.BStr)] string laborkuerzel);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern string LetzterAnforderungsIdent([MarshalAs(UnmanagedType.BStr)] string laborkuerzel);
        /// <summary>
        /// Unlike FindByLabor, this returns a typed interface, and it is the same list type that
        /// this class itself implements.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern LaborIdentList FindAllByLabor([MarshalAs(UnmanagedType.BStr)] string laborkuerzel);
        /// <summary>
        /// All three arguments go in and only a bool comes back; arzt crosses as an interface
        /// pointer, the two strings as BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(4)]
        public virtual extern bool ExistsLaborauftragsnummer([MarshalAs(UnmanagedType.BStr)] string auftragsnummer, [MarshalAs(UnmanagedType.Interface)] praxisarzt arzt, [MarshalAs(UnmanagedType.BStr)] string laborkuerzel);
        /// <summary>
        /// The search string is sent unchanged as a BSTR, and the matches come back as a typed
        /// object list rather than a late-bound object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x10001)]
        public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x10002), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x10003)]
        public virtual extern object CreateTransientObject();
        /// <summary>
        /// SpecialName marks this as the getter of an Item property. The index is passed unchanged,
        /// so the COM side decides which range is valid.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMObject get_Item(int index);
        /// <summary>
        /// preselect is marshaled as a VARIANT, so any managed value can be passed, and the
        /// Optional flag lets the caller leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Auswahl([Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x20007), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsEmpty();
        [DispId(0x20008), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsSorted();
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Copy();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// paramArray is a VARIANT passed by reference, so the COM side can write back into the
        /// caller's variable. An omitted maxEntries arrives as 0, the C# default for int.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x2000b), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x2000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x2000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x2000e), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x2000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20010)]
        public virtual extern void DisableEditFunctions();
        /// <summary>
        /// These three parameters have no Optional flag, so all must be supplied. wartung crosses
        /// as IDispatch, while makeBackup and progressTitle are packed into VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20011)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Unlike Select, the result comes back late-bound as IDispatch, and paramArray is again
        /// passed by reference.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20012)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20013)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20014)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x20015), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20016)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        /// <summary>
        /// Late-bound callers invoke members by these DispIds, so changing a number breaks every
        /// call that uses it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsNull();
    }
}
