/*
 * Declares two COM-imported classes whose methods have no managed bodies. Each extern method
 * marked InternalCall is routed by the runtime to the COM object behind the class's Guid. The
 * MarshalAs attributes fix how arguments and results cross that boundary: BSTR strings, IDispatch
 * or typed interface pointers, and VARIANTs for the Struct-marshalled objects. PreserveSig passes
 * the COM result through as the declared return type instead of treating it as an HRESULT. Neither
 * class keeps managed state, so all behaviour and every result comes from the COM side.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None adds no class interface of its own, so callers use the two
    /// interfaces listed. Constructing it with new asks COM to create the class registered under
    /// this Guid.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType((short) 2), Guid("83E34D35-C7CC-11D1-9477-0040055DBCBC")]
    public class KassenVersichertendatenClass : IKassenVersichertendaten, KassenVersichertendaten
    {
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern KVKDaten KVKDaten();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern ScheinDaten ScheinDaten();
        /// <summary>
        /// If the caller omits austellungsdatum, C# passes default(DateTime) for this Optional
        /// value-type parameter. The COM side decides what that value means. The wartung argument
        /// must be a TMScript.Wartung interface pointer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern ScheinDaten CreateScheinDaten([MarshalAs(UnmanagedType.Interface)] TMScript.Wartung wartung, [Optional] DateTime austellungsdatum);
        /// <summary>
        /// Only the bool result is visible here. What a true result means, and which calls must
        /// come before or after it, is decided by the COM object.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The BSTR result is copied into a managed string by the interop marshaller.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        public virtual extern string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// An omitted Optional object argument is passed as Type.Missing. The COM side therefore
        /// receives a VARIANT that marks the parameter as not supplied, not a null value.
        /// </summary>
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }


    /// <summary>
    /// Same interop pattern as the class above, with its own Guid. The list and query methods
    /// return further COM list objects instead of managed collections.
    /// </summary>
    [ComImport, Guid("1BCF30FA-5251-11D4-984D-00400564C3EC"), TypeLibType((short) 2), ClassInterface(ClassInterfaceType.None)]
    public class KassenarztListClass : IKassenarztList, KassenarztList
    {
        // Methods
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern object FindByKVNummer([MarshalAs(UnmanagedType.BStr)] string KVNummer);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern KassenarztList FindAllByKVNummer([MarshalAs(UnmanagedType.BStr)] string KVNummer);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10001)]
        public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10002)]
        public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10003)]
        public virtual extern object CreateTransientObject();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20017), SpecialName]
        public virtual extern TMScript.TMObject get_Item(int index);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        public virtual extern DBList Auswahl([Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// anzahl is required and passed as an int, while preselect may be omitted and then arrives
        /// as Type.Missing.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x20006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        public virtual extern bool IsEmpty();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSorted();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DBList Copy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000a)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        /// <summary>
        /// paramArray is passed by reference as a VARIANT, so the COM side can write a value back
        /// into the caller's variable. If maxEntries is omitted, C# passes 0 for it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        /// <summary>
        /// The sort order is a separate BSTR. Unlike Select, SelectOrdered has no maxEntries limit.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000e)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000f)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20010)]
        public virtual extern void DisableEditFunctions();
        /// <summary>
        /// None of these three arguments is Optional, so each must be supplied. makeBackup and
        /// progressTitle travel as VARIANTs, so any value that converts to a VARIANT is accepted at
        /// this boundary.
        /// </summary>
        [DispId(0x20011), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        /// <summary>
        /// paramArray is ref but not Optional here, so callers must pass a variable even when there
        /// are no parameters. The result is untyped IDispatch, unlike the DBList returned by
        /// Select.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20012)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        /// <summary>
        /// This list version takes three optional VARIANTs, while the record class above takes two.
        /// </summary>
        [DispId(0x20013), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object @object, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        /// <summary>
        /// Insert, InsertAt and Remove each report their outcome only through the returned bool,
        /// and their meaning is set by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20014)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        /// <summary>
        /// position is passed as a plain int. Its valid range and base come from the COM list.
        /// </summary>
        [DispId(0x20015), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x20016), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// IsNull shares its name with the record class's method but has a different DispId,
        /// because each interface numbers its own members.
        /// </summary>
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
