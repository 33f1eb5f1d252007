/*
 * Declares managed wrappers for COM classes in the DalraRo namespace. Each ComImport class binds
 * its Guid as a CLSID, so constructing it with new asks COM to create the native object and
 * returns a runtime callable wrapper. No method has a body: being extern InternalCall, each call
 * is routed by the runtime through the interfaces the class lists to the native object, and DispId
 * gives the member's dispatch number for late binding. BezugspersonClass,
 * BuchungsEinstellungenClass and D13EinstellungenClass share one member set with the same DispIds;
 * DBListClass and DBIteratorClass add list and cursor members, and DBObserverClass adds a COM
 * event.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ClassInterfaceType.None means no extra class interface is generated, so callers reach the
    /// members only through IBezugsperson or Bezugsperson; the class implements both, so a wrapper
    /// instance can be cast to either.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("667981DF-873E-41A4-93DF-17E61E99B573")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public class BezugspersonClass : IBezugsperson, Bezugsperson
    {
        /// <summary>
        /// Every extern member below has its body supplied by the runtime, which forwards the call
        /// to the COM object; editing a signature or DispId here changes what is sent across, not
        /// any managed logic.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        /// <summary>
        /// The argument is marshalled as IDispatch, so whatever is passed must expose IDispatch to
        /// COM or the call cannot be marshalled.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] [In()] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        /// <summary>
        /// The returned BSTR is copied into a managed string by the marshaller, and the native BSTR
        /// is freed by the marshaller.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        /// <summary>
        /// The type name goes out as a BSTR; a null string is sent as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] [In()] string DBTypename);
        
        /// <summary>
        /// Both parameters are VARIANTs marked Optional, so C# callers may omit either; an omitted
        /// object argument is passed as Type.Missing, which COM receives as a missing parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull use DispIds 131074 and 131075 here, but 65538 and 65539 in
        /// DBIteratorClass and DBListClass, so a DispId cached from one class cannot be reused on
        /// another.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] [In()] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// Same members and DispIds as BezugspersonClass, but a different CLSID, so new creates a
    /// different COM class; the two wrappers are not interchangeable through their listed
    /// interfaces.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CBEA0412-6CE7-47A1-9140-C6FDC0DABAB2")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public class BuchungsEinstellungenClass : IBuchungsEinstellungen, BuchungsEinstellungen
    {
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] [In()] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] [In()] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] [In()] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// A third class with the same member layout as BezugspersonClass, created under its own CLSID
    /// and reached through ID13Einstellungen or D13Einstellungen.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("8C208938-29FD-42DB-90B3-65BFF525B01C")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public class D13EinstellungenClass : ID13Einstellungen, D13Einstellungen
    {
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] [In()] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] [In()] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] [In()] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// A cursor wrapper whose own members use low DispIds 2 to 4, while HasType and IsNull sit at
    /// 65538 and 65539.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("ACAAB495-6780-11D4-985E-0050BAC81CEF")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public class DBIteratorClass : IDBIterator, DBIterator
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern bool Done();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Next();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void Previous();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65538)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] [In()] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65539)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// A list wrapper combining element access, selection dialogs, queries and editing; most
    /// query-style members return a new DBList interface rather than changing this one, so results
    /// must be captured from the return value.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("C1422350-BDB9-11D1-87A9-6839A6000000")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public class DBListClass : IDBList, DBList
    {
        /// <summary>
        /// The indexer maps to DispId 23 and returns the element as a TMScript.TMObject interface
        /// pointer wrapped by the runtime.
        /// </summary>
        public virtual extern TMScript.TMObject this[int index]
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(23)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Auswahl([Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// anzahl is a plain int passed by value; preselect is an optional VARIANT, omitted as
        /// Type.Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMax(int anzahl, [Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern bool IsEmpty();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern bool IsSorted();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Copy();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] [In()] object Item);
        
        /// <summary>
        /// paramArray is an optional ref VARIANT, which C# lets COM callers omit; maxEntries is an
        /// Optional int without a default attribute, so omitting it passes 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] [In()] string query, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional()] int maxEntries);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] [In()] string titel, [Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] [In()] string titel, [Optional()] [MarshalAs(UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// Unlike Select, orderBy is required and there is no maxEntries parameter, so both strings
        /// must be supplied.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] [In()] string query, [MarshalAs(UnmanagedType.BStr)] [In()] string orderBy, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        /// <summary>
        /// Takes the same query and optional ref paramArray pair as Select, but without the
        /// maxEntries limit, and returns its result as a DBList.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] [In()] string query, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern void DisableEditFunctions();
        
        /// <summary>
        /// makeBackup and progressTitle are VARIANTs without Optional, so every call must pass a
        /// value for each; wartung must expose IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] [In()] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        
        /// <summary>
        /// Returns a plain IDispatch object rather than DBList, so callers must cast the result;
        /// paramArray is a required ref VARIANT here, unlike in Select.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(18)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] [In()] object wartung, [MarshalAs(UnmanagedType.BStr)] [In()] string title, [MarshalAs(UnmanagedType.BStr)] [In()] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        /// <summary>
        /// This overload takes three optional VARIANTs (observer, object, action), one more than
        /// the two-argument form on the entity classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object @object, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] [In()] object toAdd);
        
        /// <summary>
        /// position is sent as a 32-bit int; the bool result is the native object's report.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] [In()] object toAdd);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] [In()] object toRemove);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65538)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] [In()] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65539)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// ComSourceInterfaces names the outgoing event interface as a null-separated list ended by a
    /// double null, which lets the runtime hook managed handlers to the COM object's events.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("DalraRo.IDBObserverEvents\0\0")]
    [Guid("F52F31E2-9599-408C-8A10-CDDD2065052E")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public class DBObserverClass : IDBObserver, DBObserver, IDBObserverEvents_Event
    {
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Watch([MarshalAs(UnmanagedType.IDispatch)] [In()] object watchItem);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Unwatch();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void addListStoreWatch();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void removeListStoreWatch();

        /// <summary>
        /// Adding a handler to Update subscribes to the COM object's IDBObserverEvents events;
        /// handlers should be removed before the wrapper is released.
        /// </summary>
        public virtual extern event IDBObserverEvents_UpdateEventHandler Update;
    }
    
    /// <summary>
    /// Carries no Flags attribute; values are plain ints, and combining them with bitwise OR is up
    /// to the caller.
    /// </summary>
    public enum DBObserver_UpdateTypes
    {
        
        PtWATCH_NONE = 0,
        
        PtWATCH_STORE = 1,
        
        /// <summary>
        /// 3 sets both the 1 and 2 bits, so a mask test such as (value &amp; PtWATCH_STORE) != 0 is
        /// also true for PtWATCH_UPDATE; use equality when the exact type matters.
        /// </summary>
        PtWATCH_UPDATE = 3,
        
        PtWATCH_DELETE = 4,
        
        /// <summary>
        /// 8, 16 and 32 are single bits that no other member here shares, so mask tests on them do
        /// not overlap.
        /// </summary>
        PtWATCH_INSERT = 8,
        
        PtWATCH_LOCK = 16,
        
        PtWATCH_UNLOCK = 32,
    }
}
