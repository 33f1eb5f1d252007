/*
 * Declares runtime-callable wrappers for five creatable COM classes. Every method is an extern
 * InternalCall stub, so the runtime forwards each call to the underlying COM object and none of
 * the behaviour lives in C#. Constructing one of these classes with new asks COM to create the
 * server object named by that class's Guid. All five share the same fourteen members: text form,
 * emptiness, check-out and check-in, identity, persistence, type queries, observer notification
 * and saving. The diagnosis class adds two boolean queries, and the form class adds named data
 * fields and a dictionary view. Strings cross the boundary as BSTR, object parameters marked
 * Struct cross as VARIANT, and each DispId selects the member for late-bound IDispatch callers.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Guid is the CLSID that COM uses when the class is constructed, and FCanCreate marks it
    /// as creatable. ClassInterface None means no class interface is generated, so callers reach
    /// the members through the implemented interfaces. Changing the Guid points construction at a
    /// different or unregistered COM class.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("F85FD685-95BD-11D3-9782-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class KarteiBriefEintragClass : IKarteiBriefEintrag, KarteiBriefEintrag
    {
        
        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString();
        /// <summary>
        /// Each DispId must equal the id the COM server publishes for that member. A mismatch sends
        /// late-bound calls to another member or makes them fail.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern bool IsEmpty();
        /// <summary>
        /// CheckOut, CheckIn, UndoCheckOut and SaveChanges only forward to the server, so any
        /// required order between them is enforced there and not by this wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        public virtual extern void CheckIn();
        /// <summary>
        /// The argument is handed to the server as an IDispatch pointer, and the comparison happens
        /// on the server side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The returned BSTR is converted by the interop marshaler into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        /// <summary>
        /// The type name is sent as a BSTR, and a null string is passed as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// observer and action are optional VARIANTs, so callers may omit either one; what an
        /// omitted value means is decided by the server.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull use high word 3 here, while KarteiEintragClass uses 2 for the same
        /// names, so DispIds cannot be copied between classes by member name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30003)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Has the same fourteen shared members as KarteiBriefEintragClass with identical DispIds, plus
    /// two parameterless boolean queries on the low DispIds 3 and 4.
    /// </summary>
    [Guid("EADD63E8-264D-11D4-9826-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class KarteiDiagnosenEintragClass : IKarteiDiagnosenEintrag, KarteiDiagnosenEintrag
    {
        
        // Methods
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsDauerdiagnose();
        /// <summary>
        /// This and IsDauerdiagnose return a bool computed entirely by the server; no argument or
        /// managed state is involved.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAbrechnungsdiagnose();
        /// <summary>
        /// From here on, each member and DispId matches KarteiBriefEintragClass one for one; for
        /// example, AsString is 0x10004 in both.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEmpty();
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// The optional VARIANT parameters behave as in the other classes; omitted arguments are
        /// interpreted by the server.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)]
        public virtual extern void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Its member list and DispIds are identical to KarteiBriefEintragClass; only the Guid differs.
    /// The two wrappers are therefore told apart only by the COM class behind them, not by any
    /// managed member.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [Guid("3B4C9522-0878-49B7-AD59-C8FD8BCCBA80")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class KarteiEKGEintragClass : IKarteiEKGEintrag, KarteiEKGEintrag
    {
        
        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)]
        public virtual extern void SaveChanges();
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Every shared member here sits one high-word step below the same member in the four other
    /// classes. AsString and IsEmpty are 4 and 5, the check-out group runs 0x10004 to 0x1000d, and
    /// HasType and IsNull are 0x20002 and 0x20003. For example, CheckOut is 0x10004 here but
    /// 0x20004 in KarteiBriefEintragClass.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("7E272157-2DE1-11D2-95F3-00400564C3EC")]
    public class KarteiEintragClass : IKarteiEintrag, KarteiEintrag
    {
        
        // Methods
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString();
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEmpty();
        /// <summary>
        /// Callers that resolve names through GetIDsOfNames get the correct id per object. Code
        /// that hard-codes DispIds must use this class's table, because 0x10004 here is CheckOut
        /// while in the other classes it is AsString.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Same optional VARIANT pair as elsewhere, but dispatched through 0x1000c rather than
        /// 0x2000c.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType takes the type name as a BSTR; the check runs on the server.
        /// </summary>
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Adds three ways to reach data fields: SetDatenfeld by a BSTR name, the Datenfeld indexed
    /// property keyed by a VARIANT, and AsDictionary returning them through a Scripting.Dictionary.
    /// </summary>
    [ComImport]
    [Guid("5403B404-38D1-11D2-95FD-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class KarteiFormularEintragClass : IKarteiFormularEintrag, KarteiFormularEintrag
    {
        
        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern void SetDatenfeld([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string inhalt);
        /// <summary>
        /// get_Datenfeld and set_Datenfeld carry SpecialName and share DispId 9, forming one
        /// indexed property; COM tells the getter from the setter by invoke kind, not by id. The
        /// index is passed as a VARIANT, so which key types are accepted is up to the server.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(9)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Datenfeld([MarshalAs(UnmanagedType.Struct)] object index);
        /// <summary>
        /// The new value p1 comes after the index, matching the COM property-put convention where
        /// the assigned value is the last parameter.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        public virtual extern void set_Datenfeld([MarshalAs(UnmanagedType.Struct)] object index, [MarshalAs(UnmanagedType.BStr)] string p1);
        /// <summary>
        /// Takes the field name as a BSTR rather than the VARIANT used by the Datenfeld index.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDatenfeld([MarshalAs(UnmanagedType.BStr)] string feldname);
        /// <summary>
        /// The result is marshaled as an interface pointer and wrapped as a Scripting.Dictionary
        /// COM object. Its entries are read through that interface, not through managed collection
        /// types.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Scripting.Dictionary AsDictionary();
        /// <summary>
        /// The form-specific members above use DispIds 5, 6, 7 and 9, and no member of this class
        /// has 8. From here on, shared members repeat the DispIds of KarteiBriefEintragClass.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both parameters are optional VARIANTs, as in the other classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull close the class with the highest ids, 0x30002 and 0x30003, the same
        /// as in the letter, diagnosis and EKG classes.
        /// </summary>
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30003)]
        public virtual extern bool IsNull();
    }
}
