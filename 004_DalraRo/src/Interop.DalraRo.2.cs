/*
 * Declares four COM coclass wrappers that let managed code create and call objects implemented in
 * an unmanaged COM server. Each class pairs a GUID with two interfaces it implements, and every
 * method is an extern stub with no managed body, so the runtime forwards each call to the
 * underlying COM object. All four carry the same block of members at DispIds 0x10004 to 0x1000d
 * plus 0x20002 and 0x20003, while two of them add their own members at lower DispIds. Warning 1591
 * is disabled around the declarations so these undocumented public members compile without XML-doc
 * warnings.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security;

    #pragma warning disable 1591

    #region BankdatenClass

    /// <summary>
    /// Constructing this class with new makes the runtime activate the COM object registered under
    /// this GUID as its CLSID, so creation throws a COMException when no server is registered for
    /// it. ClassInterfaceType.None means no class interface is generated, and callers reach the
    /// members through IBankdaten or Bankdaten. Beyond the shared block, this class declares
    /// nothing of its own.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("1A781030-5773-4B37-9DE1-88AB10B0F9FD"), ClassInterface(ClassInterfaceType.None)]
    public class BankdatenClass : IBankdaten, Bankdaten
    {
        /// <summary>
        /// The C# compiler binds these extern stubs to the interface members by name and signature,
        /// so changing a stub here without changing the interface, or the reverse, breaks the
        /// build.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so a managed object is handed over
        /// through a COM-callable wrapper; passing null sends a null pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The returned BSTR is copied into a new managed string and then freed by the marshaler,
        /// so the caller owns only the managed copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();

        /// <summary>
        /// DBTypename crosses as a BSTR built from the managed string; a null string goes across as
        /// a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both parameters are marshaled as VARIANTs; leaving either out in C# passes Type.Missing,
        /// which arrives as a missing-argument VARIANT rather than an empty one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// HasType and IsNull sit in a separate DispId block from the 0x1000x members, and
        /// late-bound IDispatch callers depend on these exact numbers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

    #endregion

    #region BehandlungseinrichtungClass

    /// <summary>
    /// Activation works as for the other classes, through this GUID. This class adds six members at
    /// DispIds 2 through 7 ahead of the shared block, each returning a bool from the server.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("03B4DFA5-FFDF-11D3-9802-00400564C3EC"), ClassInterface(ClassInterfaceType.None)]
    public class BehandlungseinrichtungClass : IBehandlungseinrichtung, Behandlungseinrichtung
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern bool BehandlungMoeglich();

        /// <summary>
        /// This method, RemovePatOrBfVonWaZiLi, WartetHier and WirdHierBehandelt each take a single
        /// TMScript.TMObject, marshaled as a plain COM interface pointer rather than through
        /// IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern bool RemoveBehandeltenOrBfVonWaZiLi([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMObject patOrBf);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern bool RemovePatOrBfVonWaZiLi([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMObject patOrBf);

        /// <summary>
        /// Bemerkung crosses as a BSTR. Termin is optional, and leaving it out in C# passes null,
        /// which reaches the server as a null interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern bool SetzePatOrBfAufWaZiLi([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMObject patOrBf, [In, MarshalAs(UnmanagedType.BStr)] string Bemerkung, [Optional, In, MarshalAs(UnmanagedType.Interface)] Termin Termin);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        public virtual extern bool WartetHier([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMObject patOrBf);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern bool WirdHierBehandelt([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMObject patOrBf);

        /// <summary>
        /// The shared members carry the same DispIds here as in every other class in this
        /// namespace, so a late-bound caller can use one id for CheckOut on any of these objects.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

    #endregion

    #region BehandlungsfallStatistikClass

    /// <summary>
    /// This class adds three Clear and Add pairs at DispIds 7 to 12, with each Clear directly
    /// preceding its matching Add, before the shared block.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("83E34D32-C7CC-11D1-9477-0040055DBCBC"), ClassInterface(ClassInterfaceType.None)]
    public class BehandlungsfallStatistikClass : IBehandlungsfallStatistik, BehandlungsfallStatistik
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void ClearMedikamentenkosten();

        /// <summary>
        /// The amount crosses as a TMScript.TMMoney interface pointer rather than a numeric value,
        /// so whatever is done with it happens inside the COM server.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void AddMedikamentenkosten([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMMoney summand);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        public virtual extern void ClearHeilmittelkosten();

        /// <summary>
        /// As with the other Add members, the stub returns nothing, so any failure reported by the
        /// server reaches managed code only as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        public virtual extern void AddHeilmittelkosten([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMMoney summand);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        public virtual extern void ClearHilfsmittelkosten();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        public virtual extern void AddHilfsmittelkosten([In, MarshalAs(UnmanagedType.Interface)] TMScript.TMMoney summand);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        /// <summary>
        /// IsPersistent uses the same bool marshaling as the other bool members and has no
        /// parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

    #endregion

    #region BelegScheinClass

    /// <summary>
    /// Like BankdatenClass, this class declares only the shared members. If IBelegSchein or
    /// BelegSchein gain members, matching extern stubs have to be added here, or the class no
    /// longer compiles.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("83E34D30-C7CC-11D1-9477-0040055DBCBC"), ClassInterface(ClassInterfaceType.None)]
    public class BelegScheinClass : IBelegSchein, BelegSchein
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();

        /// <summary>
        /// Any object passed here must be reachable through IDispatch, since that is the form in
        /// which the argument is marshaled.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Because both arguments are optional, calling this with no arguments sends two
        /// missing-argument VARIANTs to the server.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        /// <summary>
        /// Without a MarshalAs on the return, a bool here uses the COM default, VARIANT_BOOL, where
        /// -1 means true and 0 means false; the marshaler converts it to a managed bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

    #endregion

    #pragma warning restore 1591
}
