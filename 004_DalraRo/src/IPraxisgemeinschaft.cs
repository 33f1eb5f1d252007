/*
 * Declares the managed view of a COM dispatch interface whose implementation lives in an external
 * COM server, so no managed code implements it and the runtime forwards each call through
 * IDispatch::Invoke using the member's DispId. Most members take no arguments and return a list
 * object (DBList, EZObjectList or a typed list), wrapped as its managed interface. A smaller set
 * look up one item by number, key string or reference string and return it as a typed interface, a
 * late-bound object or a plain value. Members with DispIds from 0x10004 up act on the object
 * itself: check-out and check-in, identity, persistence, observer notification and type tests.
 * Calls are dispatched by id, so the ids must match what the server publishes; member names and
 * member order do not need to.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
	/// <summary>
	/// The Guid is the interface id the runtime requests from the COM object when a wrapper is cast
	/// to this type. InterfaceIsIDispatch makes every call late-bound, so the server must answer
	/// Invoke for each DispId below. Changing the Guid makes that cast fail. Changing a DispId
	/// sends the call to a different server member or to none. Renaming a member or moving it
	/// within the file changes nothing the server sees.
	/// </summary>
	[ComImport, Guid("D9784892-0CE5-11D2-94C6-0040055DBCBC"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IPraxisgemeinschaft
	{
		/// <summary>
		/// PreserveSig and InternalCall, used on every member here, mean the method has no managed
		/// body and the runtime supplies the call. MarshalAs(Interface) on the return wraps the COM
		/// pointer from the server as the managed DBList interface. Each call goes to the server
		/// again, so whether two calls yield the same list object or a new one is decided there.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Patienten();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Behandlungsfaelle();
		
		/// <summary>
		/// Uses a typed list interface, DiagnoseList, instead of the generic DBList or
		/// EZObjectList. Callers therefore get that interface's members directly, without a cast.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DiagnoseList Diagnosen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
		[return: MarshalAs(UnmanagedType.Interface)]
		MedikamentList Medikamente();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
		[return: MarshalAs(UnmanagedType.Interface)]
		KrankenkassenList Krankenkassen();
		
		/// <summary>
		/// The same LangRezeptBasisList type is returned by Sprechstundenbedarf (DispId 29) and
		/// HeilHilfsmittel (DispId 30), so code written against that list type works with all three
		/// results.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LangRezeptBasisList Langrezepte();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Textbausteine();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList AbrBegruendungen();
		
		/// <summary>
		/// This is the only list accessor in the opening block that takes an argument. The DateTime
		/// is marked Optional, so C# callers may leave it out. It crosses to the server as a date
		/// value in the dispatch call.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList EBMZiffern([Optional] DateTime datumToCheck);
		
		/// <summary>
		/// Returns the same LeistungszifferList type as EBMZiffern, but takes no date argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(17)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList Go88ziffern();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(18)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList Go96ziffern();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(19)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Praxisaerzte();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Privatabrechnungsarten();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Privatkassen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(22)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Strassen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(23)]
		[return: MarshalAs(UnmanagedType.Interface)]
		KassenarztList Kassenaerzte();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(24)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList UeberweisungAn();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(25)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Wohnorte();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(26)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList ZweckAuftrag();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(27)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Bankverbindungen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(28)]
		[return: MarshalAs(UnmanagedType.Interface)]
		BerufsgenossenschaftList Berufsgenossenschaften();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(29)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LangRezeptBasisList Sprechstundenbedarf();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LangRezeptBasisList HeilHilfsmittel();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(31)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Privatabrechnungsgruppen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(32)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList labortest();
		
		/// <summary>
		/// The lower-case name affects only C# callers. The server receives DispId 33 and never
		/// sees the name, which also holds for the other lower-case members below.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(33)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList praxen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(34)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Zeilenmakros();
		
		/// <summary>
		/// LaborIdentList is the only member that returns this list type.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(35)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LaborIdentList LaborAuftraege();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(36)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Termine();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(37)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Terminarten();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(38)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList terminressourcen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(39)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList terminressourcengruppen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(40)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Labore();
		
		/// <summary>
		/// From DispId 41 to 51, each member returns one of the list types already used above,
		/// without arguments. A caller can hand any of these results to code that accepts the same
		/// list type.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(41)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList termineNachZeitpunkt();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(42)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList diagnosenNachGruppe();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(43)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList diagnosenNachICD();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(44)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList ebmZiffernNachDiagnosengruppe();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(45)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList go88ZiffernNachDiagnosengruppe();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(46)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList go96ZiffernNachDiagnosengruppe();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(47)]
		[return: MarshalAs(UnmanagedType.Interface)]
		MedikamentList medikamenteNachIndikation();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(48)]
		[return: MarshalAs(UnmanagedType.Interface)]
		MedikamentList medikamenteNachGruppe();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(49)]
		[return: MarshalAs(UnmanagedType.Interface)]
		MedikamentList medikamenteNachPZN();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(50)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList patientenNachNummer();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(51)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList wohnorteNachPLZ();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(52)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Diagnosengruppen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(53)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Medikamentengruppen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(54)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList sonstigePersonen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(55)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Befunde();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(56)]
		EZObjectList VornameGeschlecht();
		
		/// <summary>
		/// Unlike the accessors around it, this member takes input: two strings marshalled as
		/// BSTRs. It reports its outcome only through the returned bool, so a caller that discards
		/// the return value has no other way to learn it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(57)]
		bool insertVornameGeschlecht([MarshalAs(UnmanagedType.BStr)] string Vorname, [MarshalAs(UnmanagedType.BStr)] string Geschlecht);
		
		/// <summary>
		/// Returns a single BSTR string rather than a list. Both the argument and the result cross
		/// as BSTRs.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(58)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string findGeschlecht([MarshalAs(UnmanagedType.BStr)] string Vorname);
		
		/// <summary>
		/// Takes one BSTR and returns a bool, like insertVornameGeschlecht above. DispIds 56 to 59
		/// sit next to each other.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(59)]
		bool removeVornameGeschlecht([MarshalAs(UnmanagedType.BStr)] string Vorname);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(60)]
		DBList ScheinOderKvkFehltListe();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(61)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Karteikartenzeilen();
		
		/// <summary>
		/// From here the DispIds are written in hex. 0x3e is 62, which continues directly after
		/// DispId 61 above, so the hex and decimal forms describe one unbroken sequence.
		/// </summary>
		[DispId(0x3e)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Kassenbehandlungsfaelle();
		
		/// <summary>
		/// Returns one Patient wrapped as its managed interface, looked up by the int argument. The
		/// int is passed to the server unchanged.
		/// </summary>
		[DispId(0x3f)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Patient PatientMitNummer(int patientenNummer);
		
		/// <summary>
		/// The Optional DBList may be left out by C# callers. When it is supplied, it travels as an
		/// interface pointer, so a list obtained from this interface fits type-wise. For example,
		/// the DBList from Praxisaerzte (DispId 19) matches the parameter type.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList BehandlungsfaelleFuerAerzte([Optional, MarshalAs(UnmanagedType.Interface)] DBList Aerzte);
		
		/// <summary>
		/// Has the same parameter shape as BehandlungsfaelleFuerAerzte (DispId 0x40), under its own
		/// DispId 0x41.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x41)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList KassenBfFuerAerzte([Optional, MarshalAs(UnmanagedType.Interface)] DBList Aerzte);
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x42)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Behandlungseinrichtungen();
		
		[DispId(0x43)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Ziffernkettenmakros();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x44)]
		EZObjectList telefonliste();
		
		[DispId(0x45)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		KrankenkassenList krankenkassenNachVKNR();
		
		/// <summary>
		/// DispId 70 is written in decimal; it equals 0x46, which sits between 0x45 and 0x47 in the
		/// sequence.
		/// </summary>
		[DispId(70)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		KrankenkassenList krankenkassenNachIkAndKtug();
		
		[DispId(0x47)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		KrankenkassenList krankenkassenNachOrtsname();
		
		/// <summary>
		/// isEinzelpraxis, isGemeinschaftspraxis and isPraxisgemeinschaft (0x48 to 0x4a) each take
		/// no argument and return a bool. The server supplies each answer independently; this
		/// interface ties none of the three to the others.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x48)]
		bool isEinzelpraxis();
		
		[DispId(0x49)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool isGemeinschaftspraxis();
		
		[DispId(0x4a)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool isPraxisgemeinschaft();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x4b)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		EZObjectList Zusatzinhalte();
		
		[DispId(0x4c)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		DBList Recalls();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x4d)]
		EZObjectList Recallarten();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x4e)]
		DBList BGBehandlungsfaelleNachBGNummer();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x4f)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Zusatzdaten();
		
		/// <summary>
		/// Kategorie is required and Name is Optional, both as BSTRs. Callers may therefore pass
		/// only Kategorie.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(80)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList ZusatzdatenMitKategorieUndName([MarshalAs(UnmanagedType.BStr)] string Kategorie, [Optional, MarshalAs(UnmanagedType.BStr)] string Name);
		
		/// <summary>
		/// Referenz is an object from the TMScript namespace passed as an interface pointer, so it
		/// must be a live COM object and not a plain managed one. Kategorie is Optional here.
		/// </summary>
		[DispId(0x51)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList ZusatzdatenMitRefUndKategorie([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject Referenz, [Optional, MarshalAs(UnmanagedType.BStr)] string Kategorie);
		
		/// <summary>
		/// Unlike the two Zusatzdaten members before it, this returns one TMScript.TMObject rather
		/// than a list. The trailing bool is passed through to the server as given.
		/// </summary>
		[DispId(0x52)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TMScript.TMObject ZusatzdatenMitRefKatEindeutig([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject Referenz, [MarshalAs(UnmanagedType.BStr)] string Kategorie, bool erzeugen);
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x53)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Terminkalenderansichten();
		
		[DispId(0x54)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Terminartgruppen();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x55)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		DBList Komplexe();
		
		/// <summary>
		/// DispId 0x57 (87) is declared before 0x56 (86). In a dispatch interface only the id
		/// decides the target, so this order has no effect.
		/// </summary>
		[DispId(0x57)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TMScript.TMObject ZusatzdatenMitRefKatNameEindeut([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject Referenz, [MarshalAs(UnmanagedType.BStr)] string Kategorie, [MarshalAs(UnmanagedType.BStr)] string Name, bool erzeugen);
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x56)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Stationen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x58)]
		[return: MarshalAs(UnmanagedType.Interface)]
		OphthEintragsParameterList OphthEintragsParameter();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x59)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList freieNotizen();
		
		/// <summary>
		/// DispId 90 equals 0x5a and fills the slot between 0x59 and 0x5b.
		/// </summary>
		[DispId(90)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		DBList behandlungsZusatzdaten();
		
		/// <summary>
		/// Referenz and Kategorie are required. The two DateTime arguments von and bis are
		/// Optional, so C# callers can pass either, both or neither.
		/// </summary>
		[DispId(0x5b)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList behandlungsZusatzdatenMitRefKat([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject Referenz, [MarshalAs(UnmanagedType.BStr)] string Kategorie, [Optional] DateTime von, [Optional] DateTime bis);
		
		/// <summary>
		/// Same argument layout as the member above, except that the first argument is a DBList of
		/// references instead of a single TMScript.TMObject. That lets a list returned by another
		/// member here be passed directly.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x5c)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList behandlungsZusatzdMitRefListKat([MarshalAs(UnmanagedType.Interface)] DBList refList, [MarshalAs(UnmanagedType.BStr)] string Kategorie, [Optional] DateTime von, [Optional] DateTime bis);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x5d)]
		DBList Psychotherapien();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x5e)]
		EZObjectList Psychotherapiegruppen();
		
		[DispId(0x5f)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Psychotherapiearten();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x60)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		DBList Gruppentermine();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x61)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		BerufsgenossenschaftList berufsgenossenschaftenNachIK();
		
		/// <summary>
		/// Returns a bare IDispatch object, not a typed interface, so callers must cast it to a
		/// known interface or use late binding. A cast to an interface the object does not support
		/// throws InvalidCastException.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x62)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object FindObjectByPublicId([MarshalAs(UnmanagedType.BStr)] string ID);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x63)]
		OphthEintragsParameterList ophthEintragsParameterNachKGrp();
		
		/// <summary>
		/// DispId 100 equals 0x64. This is the only member that returns a short.
		/// </summary>
		[DispId(100)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short FindKostentraegergruppeByVknr([MarshalAs(UnmanagedType.BStr)] string vknr);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x65)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		EZObjectList praxisgebuehrstatusEintraege();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x66)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		LeistungszifferList DKGNTZiffern();
		
		[DispId(0x67)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList EBM2000Ziffern();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x68)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList OPSchluessel();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x69)]
		DiagnoseList diagnosenNachKuerzel();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x6a)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LeistungszifferList EBM96Ziffern();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x6b)]
		EZObjectList DMPDatenannahmestellen();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x6c)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Terminvergaberegeln();
		
		/// <summary>
		/// Unlike PatientMitNummer (0x3f), which returns a typed Patient, this lookup by int
		/// returns a bare IDispatch object. Callers must cast the result before using typed
		/// members.
		/// </summary>
		[DispId(0x6d)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object PraxisarztMitNummer(int ArztNummer);
		
		/// <summary>
		/// DispId 110 equals 0x6e, continuing from 0x6d above.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(110)]
		DBList Therapien();
		
		[DispId(0x6f)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Ablaufschritte();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x70)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Ablaeufe();
		
		[DispId(0x71)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AblaufschrittVorlagen();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x72)]
		DBList AblaufVorlagen();
		
		[DispId(0x73)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList Listengruppen();
		
		/// <summary>
		/// Takes the same kind of BSTR key as FindOPSchluesselFromStamm (0x75) but returns a string
		/// instead of an object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x74)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FindBezeichnungFromOPSStamm([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
		
		/// <summary>
		/// Returns the result as an untyped IDispatch object, so a cast is needed to use it through
		/// a typed interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x75)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object FindOPSchluesselFromStamm([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
		
		/// <summary>
		/// RefAsString (0x10009) returns a BSTR string, so its output fits this parameter. Whether
		/// that string resolves back to the same object is decided by the server.
		/// </summary>
		[DispId(0x76)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object ObjectFromRefString([MarshalAs(UnmanagedType.BStr)] string refString);
		
		/// <summary>
		/// The ids jump here to the 0x10000 range, separating the object-level members from the
		/// list accessors above. CheckOut reports its outcome as a bool. CheckIn and UndoCheckOut
		/// return void, so their outcome cannot be read from a return value.
		/// </summary>
		[DispId(0x10004)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool CheckOut();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
		void CheckIn();
		
		/// <summary>
		/// The @ prefix lets the C# keyword object be used as the parameter name. The argument is
		/// passed as an IDispatch pointer, so any COM automation object can be compared, not only
		/// one of this interface's type.
		/// </summary>
		[DispId(0x10006)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
		bool IsRemoved();
		
		[DispId(0x10008)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UndoCheckOut();
		
		/// <summary>
		/// Returns the reference as a BSTR, which ObjectFromRefString (0x76) takes as its input
		/// type.
		/// </summary>
		[DispId(0x10009)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		string RefAsString();
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
		bool IsPersistent();
		
		/// <summary>
		/// HasDBType takes its type name as a BSTR and sits in the 0x10000 range. HasType below has
		/// a separate id, 0x20002.
		/// </summary>
		[DispId(0x1000b)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
		
		/// <summary>
		/// Both arguments are Optional and marshalled as VARIANT (UnmanagedType.Struct), so either
		/// can be left out or given any automation-compatible value.
		/// </summary>
		[DispId(0x1000c)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
		
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
		void SaveChanges();
		
		/// <summary>
		/// Opens the 0x20000 id range, which holds only HasType and IsNull.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
		
		/// <summary>
		/// IsNull is a call on the server object, separate from a C# null check on the wrapper. A
		/// non-null wrapper can still be asked this question.
		/// </summary>
		[DispId(0x20003)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool IsNull();
	}
}
