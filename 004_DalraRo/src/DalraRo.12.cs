/*
 * Declares managed wrappers for three creatable COM classes so that .NET code can construct them
 * and call them directly. Each class carries its CLSID in the Guid attribute, and writing new on
 * one makes the runtime create the COM object registered under that CLSID. Every method is an
 * extern stub with no managed body, and the runtime forwards each call to the COM object through
 * the interface that declares it. Each DispId is the dispatch number for late-bound calls and only
 * has to be unique within one interface. Strings cross as BSTRs, and object arguments cross as
 * VARIANTs or interface pointers, as each MarshalAs states.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using TMScript;

    /// <summary>
    /// Creating an instance needs a COM class registered under this CLSID, otherwise construction
    /// throws a COMException. ClassInterfaceType.None means no class interface is generated, so
    /// late-bound callers reach the members through IDiagnose or diagnose.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("8B9F4425-0786-11D3-96F3-00400564C3EC")]
    public class diagnoseClass : IDiagnose, diagnose
    {
        /// <summary>
        /// The ids are grouped by range: 0x2000x holds the check-out and persistence members,
        /// 0x3000x the type queries, and the small ids the members found only on this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        /// <summary>
        /// DispId 20 is written in decimal and equals 0x14, so it falls between removeBefund at
        /// 0x13 and SetObereAltersgrenze at 0x15.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AbgleichMitStamm();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        public virtual extern bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are VARIANTs marked Optional. A C# caller that leaves them out passes
        /// Type.Missing, which arrives on the COM side as a VARIANT flagged as a missing parameter.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        public virtual extern void clearBefunde();
        [DispId(0x12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertBefund([MarshalAs(UnmanagedType.Interface)] TMObject befund);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        public virtual extern bool removeBefund([MarshalAs(UnmanagedType.Interface)] TMObject befund);
        [DispId(0x15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetObereAltersgrenze(int anzahl, bool inJahren);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        public virtual extern void SetUntereAltersgrenze(int anzahl, bool inJahren);
    }

    /// <summary>
    /// Created the same way as diagnoseClass but from its own CLSID. Here the shared check-out
    /// members use 0x3000x and the type queries use 0x4000x, which is possible because ids only
    /// need to be unique per interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("1F94495A-D5F2-11D2-96C3-00400564C3EC")]
    public class ebmzifferClass : IEBMZiffer, ebmziffer
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30004)]
        public virtual extern bool CheckOut();
        [DispId(0x30005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x30007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [DispId(0x30008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        [DispId(0x3000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000c)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000d)]
        public virtual extern void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40003)]
        public virtual extern bool IsNull();
        /// <summary>
        /// The four Bmae/Ego members use the decimal ids 7 to 10 and take no arguments, so their
        /// effect is visible only through later calls on the same object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        public virtual extern void ClearBmaeQuittungsinfo();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void ClearEgoQuittungsinfo();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        public virtual extern void CreateBmaeQuittungsinfo();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        public virtual extern void CreateEgoQuittungsinfo();
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeAtWunschzusatz(int index);
        /// <summary>
        /// Here 0x10005 is an insert, while behandlungsfallClass uses the same id for CheckIn; the
        /// two do not clash because they belong to different interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern bool InsertWunschzusatz([MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearWunschzusatzTypenInhalte();
        /// <summary>
        /// zusatzTyp and zusatzInhalt are by-value BSTR inputs, not ref or out. Anything the COM
        /// side writes to them does not come back, so only the bool result reports the outcome.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool Wunschzusatz(short zeroBasedIndex, [MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WunschzusatzTyp(short zeroBasedIndex);
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string WunschzusatzInhalt(short zeroBasedIndex);
    }

    /// <summary>
    /// Created from its own CLSID like the other two classes. The members specific to this class
    /// use the ids 0x18 to 0x24, the check-out block uses 0x1000x and the type queries use 0x2000x.
    /// </summary>
    [Guid("83E34D31-C7CC-11D1-9477-0040055DBCBC"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class behandlungsfallClass : IBehandlungsfall, behandlungsfall
    {
        /// <summary>
        /// The COM interface pointer is returned wrapped in a runtime callable wrapper, and the
        /// call raises no error on its own if the COM side returns no object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x18)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Karteikarte Karteikarte();
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Patient Patient();
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsAbgeschlossen();
        /// <summary>
        /// gestellungsdatum is an Optional DateTime with no default value, so a C# caller that
        /// omits it passes default(DateTime), which is then marshalled like any other date.
        /// </summary>
        [DispId(0x1b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertAbrechnungsdiagnose([MarshalAs(UnmanagedType.Interface)] diagnose diagnose, [Optional] DateTime gestellungsdatum);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1c)]
        public virtual extern void clearZuBenachrichtigendeAerzte();
        [DispId(0x1d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        /// <summary>
        /// DispId 30 is decimal for 0x1e, the slot between insertZuBenachrichtigenderArzt at 0x1d
        /// and IsDefault at 0x1f.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
        public virtual extern bool removeZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1f)]
        public virtual extern bool IsDefault();
        /// <summary>
        /// SpecialName together with the get_ prefix marks this as the getter of a property that
        /// takes arguments; C# cannot declare such a property, so callers invoke it as a method.
        /// Omitting dauerdiagnosenbezug passes null, which is sent as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0x22)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [MarshalAs(UnmanagedType.BStr), Optional] string dauerdiagnosenbezug);
        /// <summary>
        /// This takes the same three arguments as get_Dauerdiagnosenzeilen at 0x22 but has its own
        /// id, 0x23, so the COM object serves the two as separate members.
        /// </summary>
        [DispId(0x23), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_AbrechnUndDauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [MarshalAs(UnmanagedType.BStr), Optional] string dauerdiagnosenbezug);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlAbrechnungsdiagnosen([Optional] short maxAnzahl);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0x24)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_Abrechnungszeilen([Optional] DateTime gueltigAb, [Optional] DateTime gueltigBis);
        
        /// <summary>
        /// 65540 is decimal for 0x10004, so CheckOut starts the check-out block that runs from
        /// CheckIn at 0x10005 up to SaveChanges at 0x1000d.
        /// </summary>
        [DispId(65540), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull sit in a separate 0x2000x range, matching the type-query group that
        /// diagnoseClass places at 0x3000x.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
