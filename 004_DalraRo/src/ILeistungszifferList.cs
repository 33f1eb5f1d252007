/*
 * Declares the COM dispatch interface of a collection object. The collection can be searched by
 * number strings or free search text, read by position, filtered with query strings, and edited by
 * inserting and removing objects. Lookups for a single object hand back an untyped IDispatch
 * reference that the caller must cast. List results come back as interface pointers to other list
 * types. Every call is routed by DispId through IDispatch, so these IDs must match the server.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceType(2) makes this a pure dispatch interface, and TypeLibType(4096) is the
    /// FDispatchable flag. The GUID must equal the one the server registers.
    /// </summary>
    [Guid("AADB5406-3718-4802-B98B-7E23EF12764C")]
    [ComImport]
    [InterfaceType(2)]
    [TypeLibType(4096)]
    public interface ILeistungszifferList
    {
        /// <summary>
        /// This returns a LeistungszifferList interface pointer rather than IDispatch, so the
        /// result can be used without a cast.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        LeistungszifferList FindAllByZiffer([MarshalAs(UnmanagedType.BStr)] string zifferStr);
        /// <summary>
        /// The result is a plain object wrapping an IDispatch pointer, and it must be cast to the
        /// expected interface before use.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FindByZiffer([MarshalAs(UnmanagedType.BStr)] string zifferStr);
        /// <summary>
        /// Takes the number text and a separator string, both as BSTRs, and returns a
        /// LeistungszifferList.
        /// </summary>
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        LeistungszifferList FindMultipleByZiffer([MarshalAs(UnmanagedType.BStr)] string zifferStr, [MarshalAs(UnmanagedType.BStr)] string sep);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10001)]
        EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        /// <summary>
        /// matchPrefix is passed as a bool. The result is an untyped IDispatch object, as with
        /// FindByZiffer.
        /// </summary>
        [DispId(0x10002)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [DispId(0x10003)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreateTransientObject();
        /// <summary>
        /// SpecialName marks this as an accessor-style method. From C# it is called directly as
        /// get_Item(index), with a 32-bit index.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x20017)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        TMScript.TMObject get_Item(int index);
        [DispId(0x20005)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Auswahl([MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        /// <summary>
        /// anzahl is a 32-bit int, and preselect is an optional VARIANT, as in Auswahl.
        /// </summary>
        [DispId(0x20006)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20007)]
        bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20008)]
        bool IsSorted();
        [DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList Copy();
        [DispId(0x2000a)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// paramArray is an optional VARIANT passed by reference, so the server can write back into
        /// the caller's variable. maxEntries is an optional int that arrives as 0 when omitted.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2000b)]
        DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray, [Optional] int maxEntries);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [MarshalAs(UnmanagedType.Struct), Optional] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// Uses the same by-reference paramArray as Select, adds an orderBy BSTR, and has no entry
        /// limit.
        /// </summary>
        [DispId(0x2000e)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        /// <summary>
        /// Takes a query plus an optional by-reference VARIANT and returns a DBList.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x2000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct), Optional] ref object paramArray);
        [DispId(0x20010)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DisableEditFunctions();
        /// <summary>
        /// Unlike most VARIANT parameters here, makeBackup and progressTitle are not optional, so
        /// callers must pass both along with the wartung object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20011)]
        bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// Here paramArray is passed by reference and is not optional. The result is an IDispatch
        /// object that must be cast before use.
        /// </summary>
        [DispId(0x20012)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        /// <summary>
        /// This list version takes three optional VARIANTs, one more than the entry interfaces'
        /// UpdateAllObservers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20013)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object @object, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20014)]
        bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        /// <summary>
        /// position is a 32-bit int. Like the arguments of Insert and Remove, toAdd crosses as an
        /// IDispatch pointer.
        /// </summary>
        [DispId(0x20015)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x20016)]
        bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [DispId(0x30002)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
