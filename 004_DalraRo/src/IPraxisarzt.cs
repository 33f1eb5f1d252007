/*
 * Declares the late-bound COM dispatch interface through which managed code talks to a physician
 * object held by an external COM server. Each call goes through IDispatch::Invoke by its DispId,
 * so the DispIds, not the member order, must match the server's type library. Strings cross as
 * BSTRs. Object parameters cross as IDispatch pointers, interface pointers or VARIANTs. Returned
 * objects arrive as interface pointers wrapped by other interop interfaces. The DispIds fall into
 * four ranges with different high 16-bit words, and the members in the upper ranges reappear under
 * other DispIds in IPraxisgebuehrstatusEintrag.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// ComImport with this Guid makes a cast of a COM object to IPraxisarzt ask for this interface
    /// identifier. InterfaceIsIDispatch turns each member call into a late-bound Invoke instead of
    /// a vtable call.
    /// </summary>
    [ComImport, Guid("D9784895-0CE5-11D2-94C6-0040055DBCBC")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IPraxisarzt
    {
        /// <summary>
        /// The result comes back as a COM interface pointer, and the runtime wraps it as Praxis
        /// through a runtime callable wrapper.
        /// </summary>
        [DispId(54), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        Praxis Praxis();
        [DispId(55), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        Privatabrechnungsgruppe Privatabrechnungsgruppe();
        [DispId(56), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearBGArztDaten();
        [DispId(57), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        BGArztDaten CreateBGArztDaten();
        [DispId(58), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSichtbar();
        [DispId(59), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsLizenziert();
        [DispId(60), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearLeistungskennzeichen();
        /// <summary>
        /// The code goes to the server as a BSTR, and the server's VARIANT_BOOL answer is converted
        /// to a C# bool.
        /// </summary>
        [DispId(61), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveLeistungskennzeichen([MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        [DispId(62), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasLeistungskennzeichen([MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        [DispId(63), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearArztgruppenliste();
        /// <summary>
        /// Both strings are passed by position in the order Fachgruppe, then versorgungsbereich.
        /// Swapping the two arguments still compiles but sends the values into the wrong slots.
        /// </summary>
        [DispId(64), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertArztgruppe([MarshalAs(UnmanagedType.BStr)] string Fachgruppe, [MarshalAs(UnmanagedType.BStr)] string versorgungsbereich);
        [DispId(65), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IstBerichtspflichtZuPruefen();
        /// <summary>
        /// dialogTitle is the only input, and the chosen group comes back as an interface pointer
        /// wrapped as Privatabrechnungsgruppe.
        /// </summary>
        [DispId(66), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        Privatabrechnungsgruppe SelectPrivatabrechnungsgruppe([MarshalAs(UnmanagedType.BStr)] string dialogTitle);
        /// <summary>
        /// The group is typed as object and marshaled as a raw IDispatch pointer, so the compiler
        /// accepts any object here.
        /// </summary>
        [DispId(67), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetListengruppe([MarshalAs(UnmanagedType.IDispatch)] object gruppe);
        /// <summary>
        /// Takes the same argument form as SetListengruppe, so the same object can be tested here
        /// before it is set.
        /// </summary>
        [DispId(68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ListengruppeZulaessig([MarshalAs(UnmanagedType.IDispatch)] object gruppe);
        [DispId(69), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string FindBezeichnungFromOPSListe([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
        [DispId(70), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearOpsAuswahlOptionen();
        [DispId(71), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertOpsAuswahlOption([MarshalAs(UnmanagedType.BStr)] string opsAuswahlOption);
        [DispId(72), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveOpsAuswahlOption([MarshalAs(UnmanagedType.BStr)] string opsAuswahlOption);
        /// <summary>
        /// The DispIds jump to 65544 here. Renumbering any of them would make Invoke reach a
        /// different member, or none.
        /// </summary>
        [DispId(65544), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string Name();
        [DispId(65545), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string NameMitAlter();
        [DispId(65546), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string NameMitDatum();
        /// <summary>
        /// format is marked Optional, so callers may leave it out.
        /// </summary>
        [DispId(65547), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string AsString([MarshalAs(UnmanagedType.BStr), Optional] string format);
        /// <summary>
        /// insertBeziehung and removeBeziehung take person as a typed interface pointer, not
        /// IDispatch, so the argument must already be typed as person.
        /// </summary>
        [DispId(65548), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertBeziehung([MarshalAs(UnmanagedType.Interface)] person person);
        [DispId(65549), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool removeBeziehung([MarshalAs(UnmanagedType.Interface)] person person);
        /// <summary>
        /// Of this group, only CheckOut reports an outcome. CheckIn, UndoCheckOut and SaveChanges
        /// return nothing, so their results cannot be tested through this declaration.
        /// </summary>
        [DispId(131076), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(131077), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        /// <summary>
        /// The @ lets the C# keyword object serve as the parameter name. The argument is sent as an
        /// IDispatch pointer.
        /// </summary>
        [DispId(131078), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(131079), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(131080), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(131081), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(131082), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(131083), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are VARIANTs and both are optional, so a call may supply none, one or
        /// both of them.
        /// </summary>
        [DispId(131084), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(131085), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        /// <summary>
        /// HasType opens a fourth DispId range and takes a plain type name, whereas HasDBType takes
        /// DBTypename.
        /// </summary>
        [DispId(196610), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(196611), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
