/*
 * Declares two COM-imported classes, BGBehandlungsfallClass and BGRechnungClass, whose methods
 * have no managed bodies: each is an extern, runtime-implemented forwarder that the interop layer
 * routes to the COM object registered under the class's Guid. Creating either class with new makes
 * the runtime instantiate that COM object and wrap it, so no state lives on the managed side.
 * Arguments and results cross the boundary as the MarshalAs attributes state: BSTR strings,
 * VARIANT objects, IDispatch or typed interface pointers. Both classes end with the same block of
 * members, from CheckOut through IsNull, but under different DispIds.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
    /// <summary>
    /// The Guid is the CLSID used when new BGBehandlungsfallClass() asks COM for an instance.
    /// TypeLibType(2) is the FCanCreate flag, marking the coclass as creatable.
    /// ClassInterfaceType.None means no class interface is generated, so callers reach the object
    /// through IBGBehandlungsfall and BGBehandlungsfall. Each member here binds to the matching
    /// interface member, not to a slot picked by its position in this class.
    /// </summary>
    [TypeLibType(2)]
    [Guid("6CC27C16-5C4E-11D2-8C01-00400564C40B")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class BGBehandlungsfallClass : IBGBehandlungsfall, BGBehandlungsfall
    {
      /// <summary>
      /// Late-bound callers find this member by DispId 6, not by name. The result crosses as a bare
      /// IDispatch pointer, so the caller gets an untyped object and must cast or use late binding.
      /// kassenFlag crosses as a VARIANT_BOOL, the default for bool in COM interop.
      /// </summary>
      [DispId(6)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.IDispatch)]
      public virtual extern object CreateZusaetzlVersichertendaten(bool kassenFlag);
      
      [DispId(7)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IstBesondereHB();
      
      /// <summary>
      /// The DispIds in this class fall into groups by their high 16 bits: 6 and 7 have high word
      /// 0, while 65542 is 0x10006, high word 1 and low word 6. Later groups use high words 2
      /// (131096 = 0x20018), 3 (196612 = 0x30004) and 4 (262146 = 0x40002).
      /// </summary>
      [DispId(65542)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsStationaer();
      
      [DispId(65543)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void Stationaer(bool stationaerFlag);
      
      /// <summary>
      /// MarshalAs(Interface) returns a typed interface pointer rather than IDispatch, so the
      /// caller gets a Karteikarte reference it can call directly without a cast.
      /// </summary>
      [DispId(131096)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern Karteikarte Karteikarte();
      
      [DispId(131097)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern Patient Patient();
      
      [DispId(131098)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsAbgeschlossen();
      
      /// <summary>
      /// The diagnose argument crosses as an interface pointer. gestellungsdatum is marked
      /// Optional, so a C# caller may leave it out. A DateTime that is passed crosses as an OLE
      /// DATE value. The bool result is converted from the VARIANT_BOOL the COM side returns.
      /// </summary>
      [DispId(131099)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool insertAbrechnungsdiagnose([MarshalAs(UnmanagedType.Interface)] diagnose diagnose, [Optional] DateTime gestellungsdatum);
      
      [DispId(131100)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void clearZuBenachrichtigendeAerzte();
      
      /// <summary>
      /// insertZuBenachrichtigenderArzt and removeZuBenachrichtigenderArzt take the same praxisarzt
      /// interface pointer and both report a bool. clearZuBenachrichtigendeAerzte takes no argument
      /// and returns nothing.
      /// </summary>
      [DispId(131101)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool insertZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
      
      [DispId(131102)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool removeZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
      
      [DispId(131103)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsDefault();
      
      /// <summary>
      /// SpecialName together with the get_ prefix marks this as the getter of a property that
      /// takes arguments. C# cannot express that as a property, so it appears as a method here. The
      /// two bool flags are required. dauerdiagnosenbezug is optional and, when passed, crosses as
      /// a BSTR.
      /// </summary>
      [SpecialName]
      [DispId(131106)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional] [MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);
      
      /// <summary>
      /// Takes the same three parameters as get_Dauerdiagnosenzeilen and likewise returns a DBList
      /// interface pointer, under DispId 131107, which is 0x20023.
      /// </summary>
      [SpecialName]
      [DispId(131107)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern DBList get_AbrechnUndDauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional] [MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);
      
      /// <summary>
      /// DispId 131104 (0x20020) comes before the 131106 and 131107 declared above it. COM calls
      /// are matched by DispId, not by order in this file. maxAnzahl is a 16-bit short, so values
      /// above 32767 cannot be passed.
      /// </summary>
      [DispId(131104)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern DBList AuswahlAbrechnungsdiagnosen([Optional] short maxAnzahl);
      
      /// <summary>
      /// Both date bounds are Optional, so a caller may pass neither, only gueltigAb, or both. The
      /// result is a DBList interface pointer like the other diagnosis and row queries.
      /// </summary>
      [SpecialName]
      [DispId(131108)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern DBList get_Abrechnungszeilen([Optional] DateTime gueltigAb, [Optional] DateTime gueltigBis);
      
      /// <summary>
      /// DispId 196612 is 0x30004. The same-named CheckOut in BGRechnungClass uses 131076
      /// (0x20004): the low word matches, but the high word is one lower. A DispId therefore cannot
      /// be copied from one class to the other.
      /// </summary>
      [DispId(196612)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool CheckOut();
      
      [DispId(196613)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void CheckIn();
      
      [DispId(196614)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
      
      [DispId(196615)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsRemoved();
      
      [DispId(196616)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void UndoCheckOut();
      
      /// <summary>
      /// The COM side returns a BSTR. The marshaler turns it into a managed string and frees the
      /// native BSTR, so the caller has nothing to release.
      /// </summary>
      [DispId(196617)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.BStr)]
      public virtual extern string RefAsString();
      
      [DispId(196618)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsPersistent();
      
      /// <summary>
      /// DBTypename crosses as a BSTR. Compare HasType, which takes a separate name under a
      /// different DispId group.
      /// </summary>
      [DispId(196619)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
      
      /// <summary>
      /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, so observer and
      /// action may hold any type the VARIANT can carry. Both are Optional and may be left out
      /// together.
      /// </summary>
      [DispId(196620)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
      
      [DispId(196621)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void SaveChanges();
      
      /// <summary>
      /// 262146 is 0x40002, the only high-word-4 group in this class, shared with IsNull (262147).
      /// </summary>
      [DispId(262146)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
      
      [DispId(262147)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsNull();
    }
    /// <summary>
    /// A second creatable coclass, identified by its own CLSID, exposed through IBGRechnung and
    /// BGRechnung. Its money amounts come back as TMMoney interface pointers rather than managed
    /// numbers, so any arithmetic on them goes through that interface.
    /// </summary>
    [TypeLibType(2)]
    [Guid("C9C2C730-110A-4516-B485-F693C0659502")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class BGRechnungClass : IBGRechnung, BGRechnung
    {
      /// <summary>
      /// Each TMMoney result is a separate COM interface pointer. The caller works with the
      /// returned object, not a copied number.
      /// </summary>
      [DispId(65545)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney Restsumme();
      
      [DispId(65546)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney SummeEinzahlungen();
      
      [DispId(65547)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney SummeMahngebuehren();
      
      /// <summary>
      /// The result is a 16-bit short, as is HoechsteMahnungsnummer's. IsMahnungFaellig below takes
      /// an int, and short widens to int implicitly, so either value can be passed to it unchanged.
      /// </summary>
      [DispId(65548)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern short LetzteMahnungsnummer();
      
      [DispId(65549)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney FesteMahngebuehren();
      
      [DispId(65550)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney ProzentualeMahngebuehren();
      
      [DispId(65551)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern short HoechsteMahnungsnummer();
      
      [DispId(65552)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney HoechsteFesteMahngebuehren();
      
      [DispId(65553)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney HoechsteMahngebuehrenInProzent();
      
      [DispId(65554)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney RestSummeMitHoechsterMahnung();
      
      [DispId(65555)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney SummeHoechsteMahngebuehren();
      
      /// <summary>
      /// The result is a 32-bit float, the COM R4 type. ziffer crosses as a VARIANT, so its type is
      /// chosen by the caller, not fixed by this signature.
      /// </summary>
      [DispId(65556)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern float StationaerAbschlag([MarshalAs(UnmanagedType.Struct)] object ziffer);
      
      /// <summary>
      /// Datum crosses as an OLE DATE and mNummer as a 16-bit short. MahngebuehrenNachDatum takes
      /// the same pair under the next DispId, 65558.
      /// </summary>
      [DispId(65557)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney MahngebuehrenInProzentNachDatum(DateTime Datum, short mNummer);
      
      [DispId(65558)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney MahngebuehrenNachDatum(DateTime Datum, short mNummer);
      
      [DispId(65559)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney SummeMitMehrwertsteuer();
      
      [DispId(65560)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney RestsummeMitMehrwertsteuer();
      
      [DispId(65561)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney Mehrwertsteuer();
      
      [DispId(65562)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.BStr)]
      public virtual extern string Zahlungsart();
      
      [DispId(65563)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney RestsummeMitHoeMahngUndMWST();
      
      [DispId(65564)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.Interface)]
      public virtual extern TMMoney SummeStationaereAbschlaege();
      
      /// <summary>
      /// Returns a float rate, unlike the TMMoney results around it, so the COM side chooses how
      /// the rate is scaled.
      /// </summary>
      [DispId(65565)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern float Mehrwertsteuersatz();
      
      /// <summary>
      /// index is a 16-bit short. The result is an untyped IDispatch object, so callers use late
      /// binding or cast it.
      /// </summary>
      [DispId(65566)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.IDispatch)]
      public virtual extern object MehrwertsteuerEinzelziffer(short index);
      
      /// <summary>
      /// Datum and barzahlung are required. buchungsSumme is an optional VARIANT, so a caller may
      /// leave it out or pass a value of any type the VARIANT can carry.
      /// </summary>
      [DispId(65567)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool Buchen(DateTime Datum, bool barzahlung, [Optional] [MarshalAs(UnmanagedType.Struct)] object buchungsSumme);
      
      /// <summary>
      /// mahnNummer is a 32-bit int, while the other Mahnung numbers in this class are shorts. A
      /// short from LetzteMahnungsnummer or HoechsteMahnungsnummer converts implicitly.
      /// </summary>
      [DispId(65568)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsMahnungFaellig(int mahnNummer);
      
      /// <summary>
      /// Mahnungstyp crosses as a BSTR. mahnungsNummer is an optional short. EineMahnungWiederholen
      /// has the same signature under DispId 65570.
      /// </summary>
      [DispId(65569)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool EineRechnungDrucken([MarshalAs(UnmanagedType.BStr)] string Mahnungstyp, [Optional] short mahnungsNummer);
      
      [DispId(65570)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool EineMahnungWiederholen([MarshalAs(UnmanagedType.BStr)] string Mahnungstyp, [Optional] short mahnungsNummer);
      
      [DispId(65571)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool RueckgaengigMachen();
      
      /// <summary>
      /// From here on the members repeat the block at the end of BGBehandlungsfallClass. Here they
      /// sit in high-word groups 2 and 3 (131076 = 0x20004), not 3 and 4.
      /// </summary>
      [DispId(131076)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool CheckOut();
      
      [DispId(131077)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void CheckIn();
      
      [DispId(131078)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
      
      [DispId(131079)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsRemoved();
      
      [DispId(131080)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void UndoCheckOut();
      
      /// <summary>
      /// As in the other class, the returned BSTR is converted to a managed string and freed by the
      /// marshaler.
      /// </summary>
      [DispId(131081)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      [return: MarshalAs(UnmanagedType.BStr)]
      public virtual extern string RefAsString();
      
      [DispId(131082)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsPersistent();
      
      [DispId(131083)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
      
      /// <summary>
      /// Both arguments are optional VARIANTs, as in BGBehandlungsfallClass.UpdateAllObservers, but
      /// under DispId 131084 (0x2000C), not 196620 (0x3000C).
      /// </summary>
      [DispId(131084)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
      
      [DispId(131085)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern void SaveChanges();
      
      /// <summary>
      /// 196610 is 0x30002. Its counterpart in BGBehandlungsfallClass is 262146 (0x40002), with the
      /// same low word.
      /// </summary>
      [DispId(196610)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
      
      [DispId(196611)]
      [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
      public virtual extern bool IsNull();
    }
}
