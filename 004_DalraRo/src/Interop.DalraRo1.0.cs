/*
 * Declares four late-bound COM interfaces that managed code uses to call a COM object: casting the
 * object to one of them triggers a QueryInterface for the interface's Guid. Each call then goes
 * through IDispatch using the member's DispId. Strings travel as BSTR, object parameters marked
 * Struct as VARIANT, and object returns as IDispatch or interface pointers. The first interface is
 * list-shaped, with lookups, queries, selection and insert/remove. The other three share one set
 * of record members (check-out/check-in, save, identity, type tests) under differing DispIds. No
 * managed state exists here; every call acts on the COM object behind the reference.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid must equal the interface ID the COM server answers to, or the cast to this
    /// interface fails; because dispatch is by DispId, the order of members below does not affect
    /// which server method runs.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("1BCF30F6-5251-11D4-984D-00400564C3EC")]
    public interface IMedikamentList
    {
        
        /// <summary>
        /// Returns a bare IDispatch, so the caller receives a plain object and must cast it or use
        /// dynamic; the paired FindAll variant below returns a typed MedikamentList reference
        /// instead.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object FindByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        
        /// <summary>
        /// The string goes out as a BSTR and the result comes back as a MedikamentList interface
        /// pointer, so no cast is needed on the managed side.
        /// </summary>
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        MedikamentList FindAllByPharmazentralnummer([MarshalAs(UnmanagedType.BStr)] string pznString);
        
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object FindOrCopyFromStammByPZN([MarshalAs(UnmanagedType.BStr)] string pznString);
        
        /// <summary>
        /// Takes a whole StringList rather than a single string, and returns a MedikamentList like
        /// the other plural lookups.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        MedikamentList FindOrCopyFromStammByPZNList([MarshalAs(UnmanagedType.Interface)] StringList pznList);
        
        /// <summary>
        /// Both the argument and the result cross as interface pointers: a DBList goes in and a
        /// MedikamentList comes out.
        /// </summary>
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        MedikamentList FindOrInsertFromMedListe([MarshalAs(UnmanagedType.Interface)] DBList medikamentenListe);
        
        /// <summary>
        /// Same shape as the number lookups above: one untyped IDispatch result here, and a typed
        /// MedikamentList from FindAllByKuerzel.
        /// </summary>
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object FindByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        MedikamentList FindAllByKuerzel([MarshalAs(UnmanagedType.BStr)] string kuerzelStr);
        
        /// <summary>
        /// DispIds jump from single digits to 65537 (0x00010001) here and to 131077 and 196610
        /// further down; only the value sent to IDispatch matters, so each must stay exactly as the
        /// server defines it.
        /// </summary>
        [DispId(65537)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);
        
        /// <summary>
        /// matchPrefix is a plain bool and, unlike the VARIANT parameters further down, cannot be
        /// omitted.
        /// </summary>
        [DispId(65538)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        
        /// <summary>
        /// Takes no arguments and returns an untyped IDispatch object, so the caller must cast it
        /// before using typed members.
        /// </summary>
        [DispId(65539)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object CreateTransientObject();
        
        /// <summary>
        /// The element comes back typed as TMScript.TMObject, an interface from another namespace,
        /// rather than as an element of this list's own type.
        /// </summary>
        [DispId(131095)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        TMScript.TMObject get_Item(int index);
        
        /// <summary>
        /// The Optional attribute lets C# callers leave preselect out; an omitted VARIANT argument
        /// reaches the server as a missing parameter rather than as null.
        /// </summary>
        [DispId(131077)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList Auswahl([Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// anzahl is a required int that comes before the optional preselect VARIANT, so a call may
        /// pass anzahl alone.
        /// </summary>
        [DispId(131078)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList AuswahlMax(int anzahl, [Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsEmpty();
        
        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSorted();
        
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList Copy();
        
        /// <summary>
        /// Item is marshalled as IDispatch, so a managed object passed here must be one that COM
        /// can expose through IDispatch.
        /// </summary>
        [DispId(131082)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        
        /// <summary>
        /// paramArray is a by-reference VARIANT, so the server may replace its value; because this
        /// is a ComImport interface, C# lets callers omit the ref keyword and also the argument
        /// itself.
        /// </summary>
        [DispId(131083)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional()] System.Int32 maxEntries);
        
        [DispId(131084)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        [DispId(131085)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// Takes two BSTR strings, query and orderBy, plus the same optional by-reference
        /// paramArray as Select, but has no maxEntries parameter.
        /// </summary>
        [DispId(131086)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        /// <summary>
        /// Has the same query and by-reference paramArray pair as Select, without a row limit or
        /// ordering string.
        /// </summary>
        [DispId(131087)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        [DispId(131088)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DisableEditFunctions();
        
        /// <summary>
        /// None of the three arguments is optional, so callers must supply makeBackup and
        /// progressTitle even though both are typed as VARIANT; Type.Missing can be passed for
        /// either.
        /// </summary>
        [DispId(131089)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        
        /// <summary>
        /// Unlike Select, this paramArray is by-reference but not optional, so a value must be
        /// passed; the result is an untyped IDispatch rather than a DBList.
        /// </summary>
        [DispId(131090)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        [DispId(131091)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object @object, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// Returns a bool; under COM interop's default marshalling this crosses as VARIANT_BOOL,
        /// and its meaning is decided by the server.
        /// </summary>
        [DispId(131092)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        
        /// <summary>
        /// position is a plain int that is passed as given, with no check on the managed side.
        /// </summary>
        [DispId(131093)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        
        [DispId(131094)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        
        /// <summary>
        /// HasType and IsNull use DispIds 196610 and 196611 here and on IOPSchluessel, but 131074
        /// and 131075 on INamensDaten and INotfallVertreterSchein, so DispIds cannot be copied
        /// between these interfaces.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    
    /// <summary>
    /// This interface has its own Guid and DispIds; its record members match
    /// INotfallVertreterSchein one for one, and it adds AsString.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("674DD77C-B8C5-11D1-945B-0040055DBCBC")]
    public interface INamensDaten
    {
        
        /// <summary>
        /// formatStr is an optional BSTR, so AsString() with no argument is a valid call; the
        /// result is converted from BSTR to a managed string.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string AsString([Optional()] [MarshalAs(UnmanagedType.BStr)] string formatStr);
        
        /// <summary>
        /// This DispId range, 65540 to 65549, is shared by the same-named members of
        /// INotfallVertreterSchein, but not by IOPSchluessel, whose equivalents run from 131076.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// This version takes two optional VARIANTs, observer and action, while the list
        /// interface's UpdateAllObservers also takes an object argument between them.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    
    /// <summary>
    /// Declares the same members with the same DispIds as INamensDaten minus AsString, under a
    /// separate Guid, so one managed reference cannot be cast to the other unless the COM object
    /// answers to both interface IDs.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("213BF615-BD7B-11D1-9462-0040055DBCBC")]
    public interface INotfallVertreterSchein
    {
        /// <summary>
        /// CheckOut returns a bool, while CheckIn and UndoCheckOut return nothing, so only CheckOut
        /// reports an outcome to the caller.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    
    /// <summary>
    /// Carries the same record members as INotfallVertreterSchein, but every DispId is different,
    /// starting at 131076 instead of 65540.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("37F058D1-965E-42B0-9C66-69CB27FB0D24")]
    public interface IOPSchluessel
    {
        /// <summary>
        /// The value 131076 is 0x00020004; a mismatch with the server's DispId would invoke a
        /// different method or fail at call time, and the compiler cannot detect it.
        /// </summary>
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispId(131077)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string RefAsString();
        
        [DispId(131082)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull end this interface at 196610 and 196611, the same values the list
        /// interface uses for its own HasType and IsNull.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
