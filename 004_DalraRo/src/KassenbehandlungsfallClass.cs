/*
 * Declares a managed proxy for a creatable COM class identified by the GUID below. Every member is
 * an extern method whose body the runtime supplies, and each call is forwarded to the COM object.
 * The class holds no fields and adds no logic, so all behavior and state live in the COM server.
 * Callers reach the members through IKassenbehandlungsfall or Kassenbehandlungsfall. Each member
 * carries a DispId that must match the server's type information for late-bound calls to resolve.
 * Results come back as bool or int values, BSTR strings, IDispatch objects, or COM interface
 * pointers such as DBList, Karteikarte and Patient.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{


    /// <summary>
    /// ComImport with this Guid as the class id makes new KassenbehandlungsfallClass() go through
    /// COM activation, which throws at run time if no class is registered under it. FCanCreate
    /// marks the type as creatable. ClassInterfaceType.None means no class interface is generated,
    /// so callers should hold the object through one of the two interfaces it implements.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    [Guid("83E34D33-C7CC-11D1-9477-0040055DBCBC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class KassenbehandlungsfallClass : IKassenbehandlungsfall, Kassenbehandlungsfall
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime and extern leaves the body to the runtime's COM
        /// interop layer, and every member below follows the same pattern. DispIds 32 to 43 form
        /// one contiguous block, and changing any of them breaks late-bound callers.
        /// </summary>
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsKvkFall();
        [DispId(33)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool KvkFehlt();
        [DispId(34)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool ScheinFehlt();
        /// <summary>
        /// Returns a plain int. Attribute order differs from the neighboring members but has no
        /// effect.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(35)]
        public virtual extern int ScheinQuartal();
        [DispId(36)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsAerztlicheBehandlung();
        [DispId(37)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsUeberweisung();
        [DispId(38)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsBelegaerztlicheBehandlung();
        [DispId(39)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNotfallVertretung();
        [DispId(40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsKuraerztlicheBehandlung();
        /// <summary>
        /// The result is marshaled as an IDispatch pointer and typed as object, so callers must
        /// cast it or call it late-bound. iUmsatzart crosses the boundary as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(41)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object ErzeugePraxisgebuehrzahlung([MarshalAs(UnmanagedType.BStr)] string iUmsatzart);
        [DispId(42)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool PraxisgebuehrFehlt();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(43)]
        public virtual extern bool LoeschePraxisgebuehrzahlung();
        /// <summary>
        /// Returns a COM interface pointer wrapped as the Karteikarte interface. This member opens
        /// a second DispId block starting at 65560.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65560)]
        public virtual extern Karteikarte Karteikarte();
        [DispId(65561)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern Patient Patient();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65562)]
        public virtual extern bool IsAbgeschlossen();
        /// <summary>
        /// gestellungsdatum is marked Optional. A C# caller that leaves it out passes
        /// default(DateTime), since the attribute names no other default.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65563)]
        public virtual extern bool insertAbrechnungsdiagnose([MarshalAs(UnmanagedType.Interface)] diagnose diagnose, [Optional] DateTime gestellungsdatum);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65564)]
        public virtual extern void clearZuBenachrichtigendeAerzte();
        [DispId(65565)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool insertZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        [DispId(65566)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool removeZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        [DispId(65567)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsDefault();
        /// <summary>
        /// SpecialName plus the get_ prefix marks this as the getter of a property that takes
        /// arguments, and C# calls it as the method shown. Leaving out dauerdiagnosenbezug passes
        /// it as missing.
        /// </summary>
        [SpecialName]
        [DispId(65570)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional][MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);
        /// <summary>
        /// Takes exactly the same arguments as get_Dauerdiagnosenzeilen and differs only in name
        /// and DispId (65571 against 65570).
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [SpecialName]
        [DispId(65571)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern DBList get_AbrechnUndDauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional][MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);
        /// <summary>
        /// If maxAnzahl is left out, a C# caller passes the default short value 0.
        /// </summary>
        [DispId(65568)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlAbrechnungsdiagnosen([Optional] short maxAnzahl);
        /// <summary>
        /// Both dates are optional, so calling get_Abrechnungszeilen() with no arguments passes
        /// default(DateTime) twice.
        /// </summary>
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(65572)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern DBList get_Abrechnungszeilen([Optional] DateTime gueltigAb, [Optional] DateTime gueltigBis);
        /// <summary>
        /// This member opens a third DispId block. CheckOut through SaveChanges reuse the names
        /// found in KommunikationskanalClass but have different ids: CheckOut is 131076 here and
        /// 65540 there. DispIds therefore belong to each COM type and cannot be copied between
        /// classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131076)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131077)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131078)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131080)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The returned BSTR is converted to a managed string.
        /// </summary>
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131083)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are marshaled as VARIANTs and are optional. An omitted object argument is
        /// passed as Type.Missing, which crosses as a missing-parameter VARIANT.
        /// </summary>
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType opens a fourth DispId block (196610) and takes its name as a BSTR, like
        /// HasDBType.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }

}
