namespace DalraRo {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The class PraxisgemeinschaftClass exposes the interface Praxisgemeinschaft through
    /// managed code.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [GuidAttribute("9CE636C6-B8F2-11D1-945B-0040055DBCBC")]
    [ComImport()]
    public class PraxisgemeinschaftClass : IPraxisgemeinschaft, Praxisgemeinschaft {
        
        /// <summary>
        /// The method Patienten maps to COM Dispatch member 8.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(8)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Patienten();
        
        /// <summary>
        /// The method Behandlungsfaelle maps to COM Dispatch member 9.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(9)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Behandlungsfaelle();
        
        /// <summary>
        /// The method Diagnosen maps to COM Dispatch member 10.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DiagnoseList Diagnosen();
        
        /// <summary>
        /// The method Medikamente maps to COM Dispatch member 11.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(11)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern MedikamentList Medikamente();
        
        /// <summary>
        /// The method Krankenkassen maps to COM Dispatch member 12.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(12)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern KrankenkassenList Krankenkassen();
        
        /// <summary>
        /// The method Langrezepte maps to COM Dispatch member 13.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(13)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LangRezeptBasisList Langrezepte();
        
        /// <summary>
        /// The method Textbausteine maps to COM Dispatch member 14.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(14)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Textbausteine();
        
        /// <summary>
        /// The method AbrBegruendungen maps to COM Dispatch member 15.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(15)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList AbrBegruendungen();
        
        /// <summary>
        /// The method EBMZiffern maps to COM Dispatch member 16.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(16)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList EBMZiffern([Optional()] System.DateTime datumToCheck);
        
        /// <summary>
        /// The method Go88ziffern maps to COM Dispatch member 17.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(17)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList Go88ziffern();
        
        /// <summary>
        /// The method Go96ziffern maps to COM Dispatch member 18.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(18)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList Go96ziffern();
        
        /// <summary>
        /// The method Praxisaerzte maps to COM Dispatch member 19.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(19)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Praxisaerzte();
        
        /// <summary>
        /// The method Privatabrechnungsarten maps to COM Dispatch member 20.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(20)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Privatabrechnungsarten();
        
        /// <summary>
        /// The method Privatkassen maps to COM Dispatch member 21.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(21)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Privatkassen();
        
        /// <summary>
        /// The method Strassen maps to COM Dispatch member 22.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(22)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Strassen();
        
        /// <summary>
        /// The method Kassenaerzte maps to COM Dispatch member 23.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(23)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern KassenarztList Kassenaerzte();
        
        /// <summary>
        /// The method UeberweisungAn maps to COM Dispatch member 24.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(24)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList UeberweisungAn();
        
        /// <summary>
        /// The method Wohnorte maps to COM Dispatch member 25.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(25)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Wohnorte();
        
        /// <summary>
        /// The method ZweckAuftrag maps to COM Dispatch member 26.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(26)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList ZweckAuftrag();
        
        /// <summary>
        /// The method Bankverbindungen maps to COM Dispatch member 27.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(27)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Bankverbindungen();
        
        /// <summary>
        /// The method Berufsgenossenschaften maps to COM Dispatch member 28.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(28)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern BerufsgenossenschaftList Berufsgenossenschaften();
        
        /// <summary>
        /// The method Sprechstundenbedarf maps to COM Dispatch member 29.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(29)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LangRezeptBasisList Sprechstundenbedarf();
        
        /// <summary>
        /// The method HeilHilfsmittel maps to COM Dispatch member 30.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(30)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LangRezeptBasisList HeilHilfsmittel();
        
        /// <summary>
        /// The method Privatabrechnungsgruppen maps to COM Dispatch member 31.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(31)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Privatabrechnungsgruppen();
        
        /// <summary>
        /// The method labortest maps to COM Dispatch member 32.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(32)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList labortest();
        
        /// <summary>
        /// The method praxen maps to COM Dispatch member 33.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(33)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList praxen();
        
        /// <summary>
        /// The method Zeilenmakros maps to COM Dispatch member 34.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(34)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Zeilenmakros();
        
        /// <summary>
        /// The method LaborAuftraege maps to COM Dispatch member 35.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(35)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LaborIdentList LaborAuftraege();
        
        /// <summary>
        /// The method Termine maps to COM Dispatch member 36.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(36)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Termine();
        
        /// <summary>
        /// The method Terminarten maps to COM Dispatch member 37.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(37)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Terminarten();
        
        /// <summary>
        /// The method terminressourcen maps to COM Dispatch member 38.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(38)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList terminressourcen();
        
        /// <summary>
        /// The method terminressourcengruppen maps to COM Dispatch member 39.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(39)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList terminressourcengruppen();
        
        /// <summary>
        /// The method Labore maps to COM Dispatch member 40.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(40)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Labore();
        
        /// <summary>
        /// The method termineNachZeitpunkt maps to COM Dispatch member 41.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(41)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList termineNachZeitpunkt();
        
        /// <summary>
        /// The method diagnosenNachGruppe maps to COM Dispatch member 42.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(42)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList diagnosenNachGruppe();
        
        /// <summary>
        /// The method diagnosenNachICD maps to COM Dispatch member 43.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(43)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList diagnosenNachICD();
        
        /// <summary>
        /// The method ebmZiffernNachDiagnosengruppe maps to COM Dispatch member 44.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(44)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList ebmZiffernNachDiagnosengruppe();
        
        /// <summary>
        /// The method go88ZiffernNachDiagnosengruppe maps to COM Dispatch member 45.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(45)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList go88ZiffernNachDiagnosengruppe();
        
        /// <summary>
        /// The method go96ZiffernNachDiagnosengruppe maps to COM Dispatch member 46.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(46)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList go96ZiffernNachDiagnosengruppe();
        
        /// <summary>
        /// The method medikamenteNachIndikation maps to COM Dispatch member 47.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(47)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern MedikamentList medikamenteNachIndikation();
        
        /// <summary>
        /// The method medikamenteNachGruppe maps to COM Dispatch member 48.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(48)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern MedikamentList medikamenteNachGruppe();
        
        /// <summary>
        /// The method medikamenteNachPZN maps to COM Dispatch member 49.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(49)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern MedikamentList medikamenteNachPZN();
        
        /// <summary>
        /// The method patientenNachNummer maps to COM Dispatch member 50.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(50)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList patientenNachNummer();
        
        /// <summary>
        /// The method wohnorteNachPLZ maps to COM Dispatch member 51.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(51)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList wohnorteNachPLZ();
        
        /// <summary>
        /// The method Diagnosengruppen maps to COM Dispatch member 52.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(52)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Diagnosengruppen();
        
        /// <summary>
        /// The method Medikamentengruppen maps to COM Dispatch member 53.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(53)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Medikamentengruppen();
        
        /// <summary>
        /// The method sonstigePersonen maps to COM Dispatch member 54.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(54)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList sonstigePersonen();
        
        /// <summary>
        /// The method Befunde maps to COM Dispatch member 55.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(55)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Befunde();
        
        /// <summary>
        /// The method VornameGeschlecht maps to COM Dispatch member 56.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(56)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList VornameGeschlecht();
        
        /// <summary>
        /// The method insertVornameGeschlecht maps to COM Dispatch member 57.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(57)]
        public virtual extern bool insertVornameGeschlecht([MarshalAsAttribute(UnmanagedType.BStr)] string Vorname, [MarshalAsAttribute(UnmanagedType.BStr)] string Geschlecht);
        
        /// <summary>
        /// The method findGeschlecht maps to COM Dispatch member 58.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(58)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        public virtual extern string findGeschlecht([MarshalAsAttribute(UnmanagedType.BStr)] string Vorname);
        
        /// <summary>
        /// The method removeVornameGeschlecht maps to COM Dispatch member 59.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(59)]
        public virtual extern bool removeVornameGeschlecht([MarshalAsAttribute(UnmanagedType.BStr)] string Vorname);
        
        /// <summary>
        /// The method ScheinOderKvkFehltListe maps to COM Dispatch member 60.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(60)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList ScheinOderKvkFehltListe();
        
        /// <summary>
        /// The method Karteikartenzeilen maps to COM Dispatch member 61.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(61)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Karteikartenzeilen();
        
        /// <summary>
        /// The method Kassenbehandlungsfaelle maps to COM Dispatch member 62.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(62)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Kassenbehandlungsfaelle();
        
        /// <summary>
        /// The method PatientMitNummer maps to COM Dispatch member 63.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(63)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern Patient PatientMitNummer(int patientenNummer);
        
        /// <summary>
        /// The method BehandlungsfaelleFuerAerzte maps to COM Dispatch member 64.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(64)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList BehandlungsfaelleFuerAerzte([Optional()] [MarshalAsAttribute(UnmanagedType.Interface)] DBList Aerzte);
        
        /// <summary>
        /// The method KassenBfFuerAerzte maps to COM Dispatch member 65.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList KassenBfFuerAerzte([Optional()] [MarshalAsAttribute(UnmanagedType.Interface)] DBList Aerzte);
        
        /// <summary>
        /// The method Behandlungseinrichtungen maps to COM Dispatch member 66.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(66)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Behandlungseinrichtungen();
        
        /// <summary>
        /// The method Ziffernkettenmakros maps to COM Dispatch member 67.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(67)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Ziffernkettenmakros();
        
        /// <summary>
        /// The method telefonliste maps to COM Dispatch member 68.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(68)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList telefonliste();
        
        /// <summary>
        /// The method krankenkassenNachVKNR maps to COM Dispatch member 69.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(69)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern KrankenkassenList krankenkassenNachVKNR();
        
        /// <summary>
        /// The method krankenkassenNachIkAndKtug maps to COM Dispatch member 70.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(70)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern KrankenkassenList krankenkassenNachIkAndKtug();
        
        /// <summary>
        /// The method krankenkassenNachOrtsname maps to COM Dispatch member 71.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(71)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern KrankenkassenList krankenkassenNachOrtsname();
        
        /// <summary>
        /// The method isEinzelpraxis maps to COM Dispatch member 72.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(72)]
        public virtual extern bool isEinzelpraxis();
        
        /// <summary>
        /// The method isGemeinschaftspraxis maps to COM Dispatch member 73.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(73)]
        public virtual extern bool isGemeinschaftspraxis();
        
        /// <summary>
        /// The method isPraxisgemeinschaft maps to COM Dispatch member 74.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(74)]
        public virtual extern bool isPraxisgemeinschaft();
        
        /// <summary>
        /// The method Zusatzinhalte maps to COM Dispatch member 75.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(75)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Zusatzinhalte();
        
        /// <summary>
        /// The method Recalls maps to COM Dispatch member 76.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(76)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Recalls();
        
        /// <summary>
        /// The method Recallarten maps to COM Dispatch member 77.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(77)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Recallarten();
        
        /// <summary>
        /// The method BGBehandlungsfaelleNachBGNummer maps to COM Dispatch member 78.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(78)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList BGBehandlungsfaelleNachBGNummer();
        
        /// <summary>
        /// The method Zusatzdaten maps to COM Dispatch member 79.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(79)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Zusatzdaten();
        
        /// <summary>
        /// The method ZusatzdatenMitKategorieUndName maps to COM Dispatch member 80.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(80)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList ZusatzdatenMitKategorieUndName([MarshalAsAttribute(UnmanagedType.BStr)] string Kategorie, [Optional()] [MarshalAsAttribute(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// The method ZusatzdatenMitRefUndKategorie maps to COM Dispatch member 81.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(81)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList ZusatzdatenMitRefUndKategorie([MarshalAsAttribute(UnmanagedType.Interface)] TMScript.TMObject Referenz, [Optional()] [MarshalAsAttribute(UnmanagedType.BStr)] string Kategorie);
        
        /// <summary>
        /// The method ZusatzdatenMitRefKatEindeutig maps to COM Dispatch member 82.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(82)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern TMScript.TMObject ZusatzdatenMitRefKatEindeutig([MarshalAsAttribute(UnmanagedType.Interface)] TMScript.TMObject Referenz, [MarshalAsAttribute(UnmanagedType.BStr)] string Kategorie, bool erzeugen);
        
        /// <summary>
        /// The method Terminkalenderansichten maps to COM Dispatch member 83.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(83)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Terminkalenderansichten();
        
        /// <summary>
        /// The method Terminartgruppen maps to COM Dispatch member 84.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(84)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Terminartgruppen();
        
        /// <summary>
        /// The method Komplexe maps to COM Dispatch member 85.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(85)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Komplexe();
        
        /// <summary>
        /// The method ZusatzdatenMitRefKatNameEindeut maps to COM Dispatch member 87.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(87)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern TMScript.TMObject ZusatzdatenMitRefKatNameEindeut([MarshalAsAttribute(UnmanagedType.Interface)] TMScript.TMObject Referenz, [MarshalAsAttribute(UnmanagedType.BStr)] string Kategorie, [MarshalAsAttribute(UnmanagedType.BStr)] string Name, bool erzeugen);
        
        /// <summary>
        /// The method Stationen maps to COM Dispatch member 86.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(86)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Stationen();
        
        /// <summary>
        /// The method OphthEintragsParameter maps to COM Dispatch member 88.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(88)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern OphthEintragsParameterList OphthEintragsParameter();
        
        /// <summary>
        /// The method freieNotizen maps to COM Dispatch member 89.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(89)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList freieNotizen();
        
        /// <summary>
        /// The method behandlungsZusatzdaten maps to COM Dispatch member 90.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(90)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList behandlungsZusatzdaten();
        
        /// <summary>
        /// The method behandlungsZusatzdatenMitRefKat maps to COM Dispatch member 91.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(91)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList behandlungsZusatzdatenMitRefKat([MarshalAsAttribute(UnmanagedType.Interface)] TMScript.TMObject Referenz, [MarshalAsAttribute(UnmanagedType.BStr)] string Kategorie, [Optional()] System.DateTime von, [Optional()] System.DateTime bis);
        
        /// <summary>
        /// The method behandlungsZusatzdMitRefListKat maps to COM Dispatch member 92.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(92)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList behandlungsZusatzdMitRefListKat([MarshalAsAttribute(UnmanagedType.Interface)] DBList refList, [MarshalAsAttribute(UnmanagedType.BStr)] string Kategorie, [Optional()] System.DateTime von, [Optional()] System.DateTime bis);
        
        /// <summary>
        /// The method Psychotherapien maps to COM Dispatch member 93.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(93)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Psychotherapien();
        
        /// <summary>
        /// The method Psychotherapiegruppen maps to COM Dispatch member 94.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(94)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Psychotherapiegruppen();
        
        /// <summary>
        /// The method Psychotherapiearten maps to COM Dispatch member 95.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(95)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Psychotherapiearten();
        
        /// <summary>
        /// The method Gruppentermine maps to COM Dispatch member 96.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(96)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Gruppentermine();
        
        /// <summary>
        /// The method berufsgenossenschaftenNachIK maps to COM Dispatch member 97.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(97)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern BerufsgenossenschaftList berufsgenossenschaftenNachIK();
        
        /// <summary>
        /// The method FindObjectByPublicId maps to COM Dispatch member 98.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(98)]
        [return: MarshalAsAttribute(UnmanagedType.IDispatch)]
        public virtual extern object FindObjectByPublicId([MarshalAsAttribute(UnmanagedType.BStr)] string ID);
        
        /// <summary>
        /// The method ophthEintragsParameterNachKGrp maps to COM Dispatch member 99.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(99)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern OphthEintragsParameterList ophthEintragsParameterNachKGrp();
        
        /// <summary>
        /// The method FindKostentraegergruppeByVknr maps to COM Dispatch member 100.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(100)]
        public virtual extern short FindKostentraegergruppeByVknr([MarshalAsAttribute(UnmanagedType.BStr)] string vknr);
        
        /// <summary>
        /// The method praxisgebuehrstatusEintraege maps to COM Dispatch member 101.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(101)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList praxisgebuehrstatusEintraege();
        
        /// <summary>
        /// The method DKGNTZiffern maps to COM Dispatch member 102.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(102)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList DKGNTZiffern();
        
        /// <summary>
        /// The method EBM2000Ziffern maps to COM Dispatch member 103.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(103)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList EBM2000Ziffern();
        
        /// <summary>
        /// The method OPSchluessel maps to COM Dispatch member 104.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(104)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList OPSchluessel();
        
        /// <summary>
        /// The method diagnosenNachKuerzel maps to COM Dispatch member 105.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(105)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DiagnoseList diagnosenNachKuerzel();
        
        /// <summary>
        /// The method EBM96Ziffern maps to COM Dispatch member 106.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(106)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList EBM96Ziffern();
        
        /// <summary>
        /// The method DMPDatenannahmestellen maps to COM Dispatch member 107.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(107)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList DMPDatenannahmestellen();
        
        /// <summary>
        /// The method Terminvergaberegeln maps to COM Dispatch member 108.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(108)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Terminvergaberegeln();
        
        /// <summary>
        /// The method PraxisarztMitNummer maps to COM Dispatch member 109.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(109)]
        [return: MarshalAsAttribute(UnmanagedType.IDispatch)]
        public virtual extern object PraxisarztMitNummer(int ArztNummer);
        
        /// <summary>
        /// The method Therapien maps to COM Dispatch member 110.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(110)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Therapien();
        
        /// <summary>
        /// The method Ablaufschritte maps to COM Dispatch member 111.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(111)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Ablaufschritte();
        
        /// <summary>
        /// The method Ablaeufe maps to COM Dispatch member 112.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(112)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList Ablaeufe();
        
        /// <summary>
        /// The method AblaufschrittVorlagen maps to COM Dispatch member 113.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(113)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList AblaufschrittVorlagen();
        
        /// <summary>
        /// The method AblaufVorlagen maps to COM Dispatch member 114.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(114)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern DBList AblaufVorlagen();
        
        /// <summary>
        /// The method Listengruppen maps to COM Dispatch member 115.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(115)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        public virtual extern EZObjectList Listengruppen();
        
        /// <summary>
        /// The method FindBezeichnungFromOPSStamm maps to COM Dispatch member 116.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(116)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        public virtual extern string FindBezeichnungFromOPSStamm([MarshalAsAttribute(UnmanagedType.BStr)] string opSchluesselStr);
        
        /// <summary>
        /// The method FindOPSchluesselFromStamm maps to COM Dispatch member 117.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(117)]
        [return: MarshalAsAttribute(UnmanagedType.IDispatch)]
        public virtual extern object FindOPSchluesselFromStamm([MarshalAsAttribute(UnmanagedType.BStr)] string opSchluesselStr);
        
        /// <summary>
        /// The method ObjectFromRefString maps to COM Dispatch member 118.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(118)]
        [return: MarshalAsAttribute(UnmanagedType.IDispatch)]
        public virtual extern object ObjectFromRefString([MarshalAsAttribute(UnmanagedType.BStr)] string refString);
        
        /// <summary>
        /// The method CheckOut maps to COM Dispatch member 65540.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65540)]
        public virtual extern bool CheckOut();
        
        /// <summary>
        /// The method CheckIn maps to COM Dispatch member 65541.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65541)]
        public virtual extern void CheckIn();
        
        /// <summary>
        /// The method IsSame maps to COM Dispatch member 65542.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65542)]
        public virtual extern bool IsSame([MarshalAsAttribute(UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// The method IsRemoved maps to COM Dispatch member 65543.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65543)]
        public virtual extern bool IsRemoved();
        
        /// <summary>
        /// The method UndoCheckOut maps to COM Dispatch member 65544.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65544)]
        public virtual extern void UndoCheckOut();
        
        /// <summary>
        /// The method RefAsString maps to COM Dispatch member 65545.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65545)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        /// <summary>
        /// The method IsPersistent maps to COM Dispatch member 65546.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65546)]
        public virtual extern bool IsPersistent();
        
        /// <summary>
        /// The method HasDBType maps to COM Dispatch member 65547.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65547)]
        public virtual extern bool HasDBType([MarshalAsAttribute(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// The method UpdateAllObservers maps to COM Dispatch member 65548.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65548)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAsAttribute(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAsAttribute(UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// The method SaveChanges maps to COM Dispatch member 65549.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65549)]
        public virtual extern void SaveChanges();
        
        /// <summary>
        /// The method HasType maps to COM Dispatch member 131074.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(131074)]
        public virtual extern bool HasType([MarshalAsAttribute(UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// The method IsNull maps to COM Dispatch member 131075.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(131075)]
        public virtual extern bool IsNull();
    }
}
