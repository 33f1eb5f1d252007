/*
 * Declares a COM-imported class with no managed method bodies: the runtime supplies each
 * implementation and forwards the call to the COM object created for this class. Strings cross as
 * BSTR, and objects cross as COM interface, IDispatch or VARIANT values. The class implements
 * IPraxisarzt and praxisarzt, so callers usually hold it through those types. It declares no
 * fields, so all state lives behind the COM object. Each member's DispId ties it to an entry in
 * the COM type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// FCanCreate together with ComImport lets managed code use new on this class, which creates
    /// the COM class registered under the Guid below. ClassInterfaceType.None generates no extra
    /// class interface, so these members are reached through the implemented interfaces.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("D9784897-0CE5-11D2-94C6-0040055DBCBC")]
    [ComImport]
    public class praxisarztClass : IPraxisarzt, praxisarzt
    {
        /// <summary>
        /// Late-bound callers reach a member by its DispId, so each number must match the type
        /// library; renumbering would route dispatch calls to a different member. The returned
        /// interface pointer is wrapped in a runtime callable wrapper.
        /// </summary>
        [DispId(54)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Praxis Praxis();
        [DispId(55)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Privatabrechnungsgruppe Privatabrechnungsgruppe();
        /// <summary>
        /// A void member returns only the effect on the COM object; nothing is handed back to show
        /// whether the clear did anything.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(56)]
        public virtual extern void ClearBGArztDaten();
        [DispId(57)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern BGArztDaten CreateBGArztDaten();
        /// <summary>
        /// The bool result comes straight from the COM call.
        /// </summary>
        [DispId(58)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsSichtbar();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(59)]
        public virtual extern bool IsLizenziert();
        [DispId(60)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ClearLeistungskennzeichen();
        /// <summary>
        /// The managed string is copied into a BSTR for the call; a null string is passed as a null
        /// BSTR. Whether a missing entry yields false is decided by the COM object.
        /// </summary>
        [DispId(61)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool RemoveLeistungskennzeichen([MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(62)]
        public virtual extern bool HasLeistungskennzeichen([MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(63)]
        public virtual extern void ClearArztgruppenliste();
        /// <summary>
        /// Both strings are marshaled as separate BSTRs and passed in the declared order,
        /// Fachgruppe first and versorgungsbereich second.
        /// </summary>
        [DispId(64)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool InsertArztgruppe([MarshalAs(UnmanagedType.BStr)] string Fachgruppe, [MarshalAs(UnmanagedType.BStr)] string versorgungsbereich);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65)]
        public virtual extern bool IstBerichtspflichtZuPruefen();
        /// <summary>
        /// dialogTitle travels as a BSTR, and the result is an interface pointer wrapped for
        /// managed use; it may be null if the COM side returns none.
        /// </summary>
        [DispId(66)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Privatabrechnungsgruppe SelectPrivatabrechnungsgruppe([MarshalAs(UnmanagedType.BStr)] string dialogTitle);
        /// <summary>
        /// gruppe is marshaled as an IDispatch pointer, so the argument must be a COM object or a
        /// managed object the runtime can expose through IDispatch.
        /// </summary>
        [DispId(67)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool SetListengruppe([MarshalAs(UnmanagedType.IDispatch)] object gruppe);
        /// <summary>
        /// Takes the same IDispatch argument as SetListengruppe, and its result comes back as a
        /// bool.
        /// </summary>
        [DispId(68)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool ListengruppeZulaessig([MarshalAs(UnmanagedType.IDispatch)] object gruppe);
        /// <summary>
        /// The returned BSTR is converted to a managed string by the marshaler, which also frees
        /// the native BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(69)]
        public virtual extern string FindBezeichnungFromOPSListe([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
        [DispId(70)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void ClearOpsAuswahlOptionen();
        /// <summary>
        /// InsertOpsAuswahlOption and RemoveOpsAuswahlOption each pass a single BSTR and return the
        /// COM side's bool result.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(71)]
        public virtual extern bool InsertOpsAuswahlOption([MarshalAs(UnmanagedType.BStr)] string opsAuswahlOption);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(72)]
        public virtual extern bool RemoveOpsAuswahlOption([MarshalAs(UnmanagedType.BStr)] string opsAuswahlOption);
        /// <summary>
        /// From here the DispIds use a separate, larger numeric range taken from the type library,
        /// and the values must stay exactly as declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65544)]
        public virtual extern string Name();
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string NameMitAlter();
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string NameMitDatum();
        /// <summary>
        /// The Optional attribute marks format as omittable in the type library signature; when it
        /// is given, it is marshaled as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65547)]
        public virtual extern string AsString([Optional, MarshalAs(UnmanagedType.BStr)] string format);
        /// <summary>
        /// person is passed as a COM interface pointer of the person type; insertBeziehung and
        /// removeBeziehung take the same kind of argument.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool insertBeziehung([MarshalAs(UnmanagedType.Interface)] person person);
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool removeBeziehung([MarshalAs(UnmanagedType.Interface)] person person);
        /// <summary>
        /// Takes no arguments; the bool comes from the COM object.
        /// </summary>
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131077)]
        public virtual extern void CheckIn();
        /// <summary>
        /// The @ prefix only lets the keyword object serve as the parameter name, and the argument
        /// is marshaled as an IDispatch pointer.
        /// </summary>
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131079)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131080)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The result arrives as a BSTR that the marshaler turns into a managed string.
        /// </summary>
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();
        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Struct on an object parameter marshals it as a VARIANT, and both parameters are marked
        /// Optional in the signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131084)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// Typename is passed as a BSTR, and the bool result comes from the COM object.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// Last member; like the others, its result is decided entirely by the COM object.
        /// </summary>
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
