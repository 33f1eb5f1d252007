/*
 * Declares two creatable COM classes whose methods have no managed bodies. The runtime supplies
 * each extern method and forwards the call through one of the class's COM interfaces to the object
 * activated from the class GUID when an instance is created with new. Each DispId gives the
 * dispatch identifier that late-bound IDispatch callers use. Strings cross as BSTR, and object
 * arguments cross as IDispatch pointers, interface pointers or VARIANTs as each MarshalAs states.
 * Both classes expose the same twelve check-out, check-in, persistence and type-query members,
 * each class with its own dispatch identifiers.
 */
namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterface None means COM gets no generated class interface, so every call on this class
    /// is carried out through IPVSEinstellungen or PVSEinstellungen. FCanCreate marks the class as
    /// creatable. Its dispatch IDs form two groups, 0x10004 to 0x1000d and 0x20002 to 0x20003,
    /// which differ in the high 16 bits (1 versus 2).
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("4E05A988-509F-11D3-9740-00400564C3EC"), ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class PVSEinstellungenClass : IPVSEinstellungen, PVSEinstellungen
    {
        /// <summary>
        /// A bool in a COM interop signature is marshalled as VARIANT_BOOL by default, so a true
        /// result arrives as -1 from the COM side and is mapped back to true here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10004)]
        public virtual extern bool CheckOut();
        [DispId(0x10005)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CheckIn();
        [DispId(0x10006)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);
        [DispId(0x1000c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [MarshalAs(UnmanagedType.Struct), In, Optional] object action);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType uses dispatch ID 0x20002 and HasDBType uses 0x1000b, so the two are separate
        /// members on the COM side.
        /// </summary>
        [DispId(0x20002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
        [DispId(0x20003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }

    [Guid("B9218561-B989-11D1-945C-0040055DBCBC"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public partial class PatientClass : IPatient, Patient
    {
        /// <summary>
        /// PatientClass is declared like PVSEinstellungenClass, as a creatable class with no class
        /// interface whose calls go through IPatient or Patient. Both int arguments here are
        /// optional, so a caller that omits them sends 0 for each.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x16)]
        public virtual extern VerordneteMedikamente LetzteVerordnungen([In, Optional] int tagestiefe, [Optional, In] int maxzeitpunkte);
        /// <summary>
        /// The returned interface pointer is wrapped in a runtime callable wrapper typed as
        /// Schwangerschaft, so it can be used without a cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x17)]
        public virtual extern Schwangerschaft neueSchwangerschaft();
        [DispId(0x18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void loescheSchwangerschaft();
        /// <summary>
        /// The person argument is marshalled as a TMScript.TMObject interface pointer, so the
        /// object passed must implement that interface.
        /// </summary>
        [DispId(0x19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool insertZuBenachrichtigen([MarshalAs(UnmanagedType.Interface), In] TMScript.TMObject person);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1a)]
        public virtual extern bool removeZuBenachrichtigen([MarshalAs(UnmanagedType.Interface), In] TMScript.TMObject person);
        /// <summary>
        /// If gestellungsdatum is omitted, default(DateTime) is sent, converted like any DateTime
        /// to an OLE Automation DATE.
        /// </summary>
        [DispId(0x1b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool insertDauerdiagnose([MarshalAs(UnmanagedType.Interface), In] diagnose diagnose, [Optional, In] DateTime gestellungsdatum);
        [DispId(0x1c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern DateTime LetzterVorgang();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1d)]
        public virtual extern void ClearHausaerzte();
        /// <summary>
        /// DispId 30 is written in decimal and equals 0x1e, between 0x1d and 0x1f. Likewise 40 is
        /// 0x28 and 50 is 0x32, so the sequence from 0x16 onward stays ordered.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(30)]
        public virtual extern bool RemoveHausarzt([MarshalAs(UnmanagedType.Interface), In] TMScript.TMObject kassenarzt);
        [DispId(0x1f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool InsertHausarzt([MarshalAs(UnmanagedType.Interface), In] TMScript.TMObject kassenarzt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20)]
        public virtual extern void ClearZuBenachrichtigen();
        [DispId(0x21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void loescheSterbedaten();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x22)]
        public virtual extern Sterbedaten neueSterbedaten();
        /// <summary>
        /// An omitted maxAnzahl is sent as a short 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x23)]
        public virtual extern DBList AuswahlDauerdiagnosen([Optional, In] short maxAnzahl);
        /// <summary>
        /// The result is a bare IDispatch reference typed as object, so callers reach its members
        /// late-bound, for example through dynamic, or by casting to an interface it implements.
        /// </summary>
        [DispId(0x24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object NeuePsychotherapie();
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x25)]
        public virtual extern object Psychotherapien();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x26)]
        public virtual extern VerordneteLangrezepte LetzteLangrezeptVerordnungen([Optional, In] int tagestiefe, [Optional, In] int maxzeitpunkte);
        [DispId(0x27)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object AktuellePsychotherapie();
        /// <summary>
        /// idList travels as a VARIANT, and omitted date bounds are each sent as default(DateTime).
        /// </summary>
        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList FilterKarteikartenzeilen([MarshalAs(UnmanagedType.BStr), In] string Typ, [MarshalAs(UnmanagedType.Struct), Optional, In] object idList, [Optional, In] DateTime gueltigAb, [Optional, In] DateTime gueltigBis);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x29)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern DBList AuswahlSaemtlicheDiagnosen([Optional, In] short maxAnzahl, [Optional, In, MarshalAs(UnmanagedType.Interface)] behandlungsfall aktiverFall);
        /// <summary>
        /// onlyDauerverordnungen is required but comes after the optional maxzeitpunkte. A
        /// positional call must therefore supply maxzeitpunkte, while a call with named arguments
        /// can skip it and send 0.
        /// </summary>
        [DispId(0x2a)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object LangrezeptVerordnungen([In] DateTime gueltigAb, [In] DateTime gueltigBis, [Optional, In] int maxzeitpunkte, [In] bool onlyDauerverordnungen, [In, MarshalAs(UnmanagedType.IDispatch), Optional] object arztOrPraxis);
        /// <summary>
        /// This has the same parameter shape and ordering rule as LangrezeptVerordnungen but uses
        /// dispatch ID 0x2b.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x2b)]
        public virtual extern object Verordnungen([In] DateTime gueltigAb, [In] DateTime gueltigBis, [Optional, In] int maxzeitpunkte, [In] bool onlyDauerverordnungen, [MarshalAs(UnmanagedType.IDispatch), In, Optional] object arztOrPraxis);
        [DispId(0x2c)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object NeueGeburtsinformationen();
        [DispId(0x2d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void LoescheGeburtsinformationen();
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(0x2e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object GetAktuellerFall([In] bool useCacheIfPossible);
        /// <summary>
        /// SpecialName marks this as the getter of a parameterized property with dispatch ID 0x31
        /// (decimal 49). Both arguments select the list returned, and nurVonArzt travels as an
        /// interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [SpecialName, DispId(0x31)]
        public virtual extern DBList get_Dauerdiagnosenzeilen([In] bool filteredByAnstattSelect, [MarshalAs(UnmanagedType.Interface), Optional, In] praxisarzt nurVonArzt);
        /// <summary>
        /// get_Bankdaten and set_Bankdaten share DispId 50 because they are the get and put
        /// accessors of one property indexed by Praxis.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(50)]
        [SpecialName]
        public virtual extern object get_Bankdaten([MarshalAs(UnmanagedType.IDispatch), In] object Praxis);
        /// <summary>
        /// Following the COM property-put convention, the index Praxis comes first and the new
        /// value p1 comes last.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName, DispId(50)]
        public virtual extern void set_Bankdaten([MarshalAs(UnmanagedType.IDispatch), In] object Praxis, [MarshalAs(UnmanagedType.IDispatch), In] object p1);
        /// <summary>
        /// Both DateTime bounds are required and are sent as OLE Automation DATE values.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2f)]
        public virtual extern object KarteizeilenNachErzeugungsdaten([In] DateTime start, [In] DateTime Ende);
        /// <summary>
        /// Dispatch ID 0x10008 names Name here but UndoCheckOut in PVSEinstellungenClass, so an ID
        /// identifies a member only within one interface. Reusing an ID from one class on the other
        /// would invoke a different method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10008)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Name();
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x10009)]
        public virtual extern string NameMitAlter();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1000a)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string NameMitDatum();
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x1000b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string AsString([Optional, In, MarshalAs(UnmanagedType.BStr)] string format);
        [DispId(0x1000c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool insertBeziehung([MarshalAs(UnmanagedType.Interface), In] person person);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x1000d)]
        public virtual extern bool removeBeziehung([MarshalAs(UnmanagedType.Interface), In] person person);
        /// <summary>
        /// The shared members repeat PVSEinstellungenClass's low 16 bits, 0x0004 to 0x000d, with
        /// the high word raised from 1 to 2. For example, CheckOut is 0x10004 there and 0x20004
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20004)]
        public virtual extern bool CheckOut();
        [DispId(0x20005)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CheckIn();
        [DispId(0x20006)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);
        [DispId(0x20007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x20009)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x2000b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);
        [DispId(0x2000c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([Optional, In, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull move up the same way, from 0x20002 and 0x20003 in the other class to
        /// 0x30002 and 0x30003 here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x30003)]
        public virtual extern bool IsNull();
    }
}
