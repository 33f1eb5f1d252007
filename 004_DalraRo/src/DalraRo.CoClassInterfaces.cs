namespace DalraRo {
    using System.Runtime.InteropServices;

    // Coclass interfaces: each X names the default interface IX of XClass and carries XClass's
    // Guid, so `new X()` creates XClass, as in Terminartgruppe.cs.
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1A781030-5773-4B37-9DE1-88AB10B0F9FD"), CoClass(typeof(BankdatenClass))]
    public interface Bankdaten : IBankdaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("03B4DFA5-FFDF-11D3-9802-00400564C3EC"), CoClass(typeof(BehandlungseinrichtungClass))]
    public interface Behandlungseinrichtung : IBehandlungseinrichtung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D31-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(behandlungsfallClass))]
    public interface behandlungsfall : IBehandlungsfall { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D32-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(BehandlungsfallStatistikClass))]
    public interface BehandlungsfallStatistik : IBehandlungsfallStatistik { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F6F5CC5F-6558-4EA7-ADD9-7E9134146091"), CoClass(typeof(behandlungsZusatzdatenClass))]
    public interface behandlungsZusatzdaten : IBehandlungsZusatzdaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D30-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(BelegScheinClass))]
    public interface BelegSchein : IBelegSchein { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("58BBCD74-F30E-11D2-96DB-00400564C3EC"), CoClass(typeof(BenutzerClass))]
    public interface Benutzer : IBenutzer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4044557E-D6BD-11D2-96C4-00400564C3EC"), CoClass(typeof(BerufsgenossenschaftClass))]
    public interface Berufsgenossenschaft : IBerufsgenossenschaft { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("69F0E601-26CD-4413-A5FE-6EA364D0B739"), CoClass(typeof(BerufsgenossenschaftListClass))]
    public interface BerufsgenossenschaftList : IBerufsgenossenschaftList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("667981DF-873E-41A4-93DF-17E61E99B573"), CoClass(typeof(BezugspersonClass))]
    public interface Bezugsperson : IBezugsperson { }
    // The library has no BGArztDaten coclass; the interface stands on IBGArztdaten and its Guid.
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("5F2FD573-24CC-11D3-970F-00400564C3EC")]
    public interface BGArztDaten : IBGArztdaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("6CC27C16-5C4E-11D2-8C01-00400564C40B"), CoClass(typeof(BGBehandlungsfallClass))]
    public interface BGBehandlungsfall : IBGBehandlungsfall { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C9C2C730-110A-4516-B485-F693C0659502"), CoClass(typeof(BGRechnungClass))]
    public interface BGRechnung : IBGRechnung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("CBEA0412-6CE7-47A1-9140-C6FDC0DABAB2"), CoClass(typeof(BuchungsEinstellungenClass))]
    public interface BuchungsEinstellungen : IBuchungsEinstellungen { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("8C208938-29FD-42DB-90B3-65BFF525B01C"), CoClass(typeof(D13EinstellungenClass))]
    public interface D13Einstellungen : ID13Einstellungen { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1BE154DD-0B74-443F-B9F3-88874E8877CB"), CoClass(typeof(DatabaseTransferManagerClass))]
    public interface DatabaseTransferManager : IDatabaseTransferManager { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("ACAAB495-6780-11D4-985E-0050BAC81CEF"), CoClass(typeof(DBIteratorClass))]
    public interface DBIterator : IDBIterator { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C1422350-BDB9-11D1-87A9-6839A6000000"), CoClass(typeof(DBListClass))]
    public interface DBList : IDBList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F52F31E2-9599-408C-8A10-CDDD2065052E"), CoClass(typeof(DBObserverClass))]
    public interface DBObserver : IDBObserver, IDBObserverEvents_Event { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("8B9F4425-0786-11D3-96F3-00400564C3EC"), CoClass(typeof(diagnoseClass))]
    public interface diagnose : IDiagnose { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A08BB2A5-17DF-4285-9B62-BD7F533BE665"), CoClass(typeof(DiagnoseListClass))]
    public interface DiagnoseList : IDiagnoseList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1E52D7AB-6CF7-402F-934D-B5942645B0EE"), CoClass(typeof(DienstplanClass))]
    public interface Dienstplan : IDienstplan { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B94AD1DA-7A66-481C-8DFD-4D184E72DD4F"), CoClass(typeof(DirekterUmsatzClass))]
    public interface DirekterUmsatz : IDirekterUmsatz { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F0B0BB72-2B5F-4BD2-B017-EE1CE7481EC6"), CoClass(typeof(DMPDatenannahmestelleClass))]
    public interface DMPDatenannahmestelle : IDMPDatenannahmestelle { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B8E308FF-7B82-4E3B-9C7B-8D40799EAC9F"), CoClass(typeof(DTAUmsatzClass))]
    public interface DTAUmsatz : IDTAUmsatz { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A0820EE9-AEB4-412C-A080-338E17BC902B"), CoClass(typeof(DTAUmsatzExporterClass))]
    public interface DTAUmsatzExporter : IDTAUmsatzExporter { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B5FCCB54-E933-455A-A8FA-21B8B6CAC677"), CoClass(typeof(DTAUmsatzExporterBaseClass))]
    public interface DTAUmsatzExporterBase : IDTAUmsatzExporterBase { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A4FC65A3-2CE7-4877-AD26-45881D47F9BD"), CoClass(typeof(DTAUmsatzExporterZALDELORClass))]
    public interface DTAUmsatzExporterZALDELOR : IDTAUmsatzExporterZALDELOR { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("EF0F07AA-690A-4159-815B-BBF8A6031722"), CoClass(typeof(EBM2000AltersbedingungClass))]
    public interface EBM2000Altersbedingung : IEBM2000Altersbedingung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DFE72A33-6389-4BD5-8929-CC9DA0CB0FF9"), CoClass(typeof(EBM2000AnzahlbedingungClass))]
    public interface EBM2000Anzahlbedingung : IEBM2000Anzahlbedingung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1241890B-37E3-4C30-AB1B-96CDA9A1B897"), CoClass(typeof(EBM2000ArztgruppeClass))]
    public interface EBM2000Arztgruppe : IEBM2000Arztgruppe { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("15FF4CB1-087C-4FE1-9B58-CB9121DAD4D2"), CoClass(typeof(EBM2000AusschlussClass))]
    public interface EBM2000Ausschluss : IEBM2000Ausschluss { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("62A9F1A6-BBC8-49C1-8E61-6D5F5512B9ED"), CoClass(typeof(EBM2000BedingungClass))]
    public interface EBM2000Bedingung : IEBM2000Bedingung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DA3A5931-197B-4EF7-8287-E0A17624527D"), CoClass(typeof(EBM2000ErsetzungClass))]
    public interface EBM2000Ersetzung : IEBM2000Ersetzung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("3A0A9125-5033-4D2F-8BF4-578189EA1527"), CoClass(typeof(EBM2000LeistungsbewertungClass))]
    public interface EBM2000Leistungsbewertung : IEBM2000Leistungsbewertung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("7F0EA625-9739-41F8-AD5A-A6023091B1CC"), CoClass(typeof(EBM2000PruefzeitClass))]
    public interface EBM2000Pruefzeit : IEBM2000Pruefzeit { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C23A6E56-593F-4398-8CC1-F098C59C0E74"), CoClass(typeof(EBM2000RegelClass))]
    public interface EBM2000Regel : IEBM2000Regel { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("81D8D64F-AA90-40DE-A8B3-F4DEFD1F848B"), CoClass(typeof(EBM2000ZeitbedarfClass))]
    public interface EBM2000Zeitbedarf : IEBM2000Zeitbedarf { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A1EB902C-FCBD-4104-B00C-5084ADF589AB"), CoClass(typeof(EBM2000ZifferClass))]
    public interface EBM2000Ziffer : IEBM2000Ziffer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("749921B5-C867-11D5-9899-0050BAC81CEF"), CoClass(typeof(EBMZeitprofilClass))]
    public interface EBMZeitprofil : IEBMZeitprofil { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1F94495A-D5F2-11D2-96C3-00400564C3EC"), CoClass(typeof(ebmzifferClass))]
    public interface ebmziffer : IEBMZiffer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("BCE2F514-59CC-11D2-9627-00400564C3EC"), CoClass(typeof(EMailAdresseClass))]
    public interface EMailAdresse : IEMailAdresse { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("982AA384-A31C-11D3-9793-00400564C3EC"), CoClass(typeof(EnumerationsClass))]
    public interface Enumerations : IEnumerations { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("931933A9-05E8-4825-94CA-E146B8D0EE20"), CoClass(typeof(ExtendedKryptomodulClass))]
    public interface ExtendedKryptomodul : IExtendedKryptomodul { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F9F087D6-C590-4E94-9243-8D0B026682EF"), CoClass(typeof(EZObjectClass))]
    public interface EZObject : IEZObject { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1BCF30F4-5251-11D4-984D-00400564C3EC"), CoClass(typeof(EZObjectListClass))]
    public interface EZObjectList : IEZObjectList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("6C22DC05-3C17-11D6-98B0-0050BAC81CEF"), CoClass(typeof(FreieNotizClass))]
    public interface FreieNotiz : IFreieNotiz { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("09885414-3B2B-11D2-95FE-00400564C3EC"), CoClass(typeof(GebuehrennummerClass))]
    public interface Gebuehrennummer : IGebuehrennummer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("48C4CEC4-3CD2-11D2-9601-00400564C3EC"), CoClass(typeof(GebuehrennummerZusatzClass))]
    public interface GebuehrennummerZusatz : IGebuehrennummerZusatz { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B9218564-B989-11D1-945C-0040055DBCBC"), CoClass(typeof(GeburtsdatenClass))]
    public interface Geburtsdaten : IGeburtsDaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("AAC74371-1132-4A16-9790-E813E4F1293E"), CoClass(typeof(GeburtsinformationenClass))]
    public interface Geburtsinformationen : IGeburtsinformationen { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("D8C14945-2C26-11D4-8CEA-467801000000"), CoClass(typeof(GestellteDiagnoseClass))]
    public interface GestellteDiagnose : IGestellteDiagnose { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1F94495D-D5F2-11D2-96C3-00400564C3EC"), CoClass(typeof(GOAEZifferClass))]
    public interface GOAEZiffer : IGOAEZiffer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E2FB76B7-6DC8-42B8-B466-A2C1897940AE"), CoClass(typeof(GruppenterminClass))]
    public interface Gruppentermin : IGruppentermin { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("BB866F8D-DC59-4291-A603-6101112332A3"), CoClass(typeof(HeilHilfsmittelClass))]
    public interface HeilHilfsmittel : IHeilHilfsmittel { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("51E80B42-CEE9-4C7D-80BB-C35F5A06E4AD"), CoClass(typeof(IfapComClass))]
    public interface IfapCom : IIfapCom { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("3655D0B5-8CCB-41B5-B9E8-E44000763FE2"), CoClass(typeof(ImportInformationClass))]
    public interface ImportInformation : IImportInformation { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("BCE2F517-59CC-11D2-9627-00400564C3EC"), CoClass(typeof(InternetSeiteClass))]
    public interface InternetSeite : IInternetSeite { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("ABA33CA7-302A-11D2-95F4-00400564C3EC"), CoClass(typeof(KarteiAbrechnungsEintragClass))]
    public interface KarteiAbrechnungsEintrag : IKarteiAbrechnungsEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F85FD688-95BD-11D3-9782-00400564C3EC"), CoClass(typeof(KarteiBildEintragClass))]
    public interface KarteiBildEintrag : IKarteiBildEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F85FD685-95BD-11D3-9782-00400564C3EC"), CoClass(typeof(KarteiBriefEintragClass))]
    public interface KarteiBriefEintrag : IKarteiBriefEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("EADD63E8-264D-11D4-9826-00400564C3EC"), CoClass(typeof(KarteiDiagnosenEintragClass))]
    public interface KarteiDiagnosenEintrag : IKarteiDiagnosenEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("7E272157-2DE1-11D2-95F3-00400564C3EC"), CoClass(typeof(KarteiEintragClass))]
    public interface KarteiEintrag : IKarteiEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("3B4C9522-0878-49B7-AD59-C8FD8BCCBA80"), CoClass(typeof(KarteiEKGEintragClass))]
    public interface KarteiEKGEintrag : IKarteiEKGEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("5403B404-38D1-11D2-95FD-00400564C3EC"), CoClass(typeof(KarteiFormularEintragClass))]
    public interface KarteiFormularEintrag : IKarteiFormularEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("0B24575D-CA58-11D2-96B5-00400564C3EC"), CoClass(typeof(KarteiFreierRezeptEintragClass))]
    public interface KarteiFreierRezeptEintrag : IKarteiFreierRezeptEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("567C6514-3DE9-49C7-A559-C2B5D605CDE4"), CoClass(typeof(KarteiHyperlinkEintragClass))]
    public interface KarteiHyperlinkEintrag : IKarteiHyperlinkEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("ABA33CAD-302A-11D2-95F4-00400564C3EC"), CoClass(typeof(KarteiLaborEintragClass))]
    public interface KarteiLaborEintrag : IKarteiLaborEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("0B24575A-CA58-11D2-96B5-00400564C3EC"), CoClass(typeof(KarteiLangrezeptEintragClass))]
    public interface KarteiLangrezeptEintrag : IKarteiLangrezeptEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("78DBF633-7ECE-11D2-964A-00400564C3EC"), CoClass(typeof(KarteiLeserClass))]
    public interface KarteiLeser : IKarteiLeser { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B7F79359-019E-4DF1-AE51-C59261AEFEBE"), CoClass(typeof(KarteiOphthEintragClass))]
    public interface KarteiOphthEintrag : IKarteiOphthEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("31A0CBA1-0C86-487A-B3E6-A37403C15BBE"), CoClass(typeof(KarteiSoundEintragClass))]
    public interface KarteiSoundEintrag : IKarteiSoundEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("ABA33CA4-302A-11D2-95F4-00400564C3EC"), CoClass(typeof(KarteiTextEintragClass))]
    public interface KarteiTextEintrag : IKarteiTextEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DD4EB854-59F5-11D2-9627-00400564C3EC"), CoClass(typeof(KarteiVerordnungsEintragClass))]
    public interface KarteiVerordnungsEintrag : IKarteiVerordnungsEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("2612C992-1E83-4E2E-8289-8599A21ED5D5"), CoClass(typeof(kassenarztClass))]
    public interface kassenarzt : IKassenarzt { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1BCF30FA-5251-11D4-984D-00400564C3EC"), CoClass(typeof(KassenarztListClass))]
    public interface KassenarztList : IKassenarztList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D33-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(KassenbehandlungsfallClass))]
    public interface Kassenbehandlungsfall : IKassenbehandlungsfall { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A089D199-A0CC-42E1-A27B-A63AC65B4356"), CoClass(typeof(KassenbuchClass))]
    public interface Kassenbuch : IKassenbuch { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D35-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(KassenVersichertendatenClass))]
    public interface KassenVersichertendaten : IKassenVersichertendaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DF81A435-06D6-46AB-87FE-F97E25679A5B"), CoClass(typeof(KommunikationskanalClass))]
    public interface Kommunikationskanal : IKommunikationskanal { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B290E99E-A066-4B9E-8DD6-8525211C939A"), CoClass(typeof(KonsultationszeitenClass))]
    public interface Konsultationszeiten : IKonsultationszeiten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("9EBE1627-8428-4B07-8C26-8CBE1AEEC7A5"), CoClass(typeof(KontodatenClass))]
    public interface Kontodaten : IKontodaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("40445574-D6BD-11D2-96C4-00400564C3EC"), CoClass(typeof(KostentraegerClass))]
    public interface Kostentraeger : IKostentraeger { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4044557B-D6BD-11D2-96C4-00400564C3EC"), CoClass(typeof(KrankenkasseClass))]
    public interface Krankenkasse : IKrankenkasse { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1BCF30FD-5251-11D4-984D-00400564C3EC"), CoClass(typeof(KrankenkassenListClass))]
    public interface KrankenkassenList : IKrankenkassenList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("58D1A0E7-B346-4C62-A795-EA4FF9CB595D"), CoClass(typeof(KuraerztlicheBehandlungClass))]
    public interface KuraerztlicheBehandlung : IKuraerztlicheBehandlung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D36-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(KVKDatenClass))]
    public interface KVKDaten : IKVKDaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E8C0D073-555E-48EF-8261-B62EBF733DAB"), CoClass(typeof(KVSpezifikationClass))]
    public interface KVSpezifikation : IKVSpezifikation { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("8336E699-EBF1-476F-AFDE-0497EC5A1401"), CoClass(typeof(KVZulassungClass))]
    public interface KVZulassung : IKVZulassung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("D7D299CD-8E46-400F-96A0-DF153F583388"), CoClass(typeof(KVZulassungsManagerClass))]
    public interface KVZulassungsManager : IKVZulassungsManager { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("06AAFB45-7708-11D3-9763-00400564C3EC"), CoClass(typeof(LaborAuftragClass))]
    public interface LaborAuftrag : ILaborAuftrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1BCF3100-5251-11D4-984D-00400564C3EC"), CoClass(typeof(LaborIdentListClass))]
    public interface LaborIdentList : ILaborIdentList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("52C585E5-0855-11D3-96F4-00400564C3EC"), CoClass(typeof(labortestClass))]
    public interface labortest : ILaborTest { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("529CFC5A-BE71-4B0A-80A7-5AB083158427"), CoClass(typeof(LaborwertClass))]
    public interface Laborwert : ILaborwert { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("9932A0D5-7B00-11D3-9768-00400564C3EC"), CoClass(typeof(LangRezeptBasisClass))]
    public interface LangRezeptBasis : ILangRezeptBasis { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1BCF3103-5251-11D4-984D-00400564C3EC"), CoClass(typeof(LangRezeptBasisListClass))]
    public interface LangRezeptBasisList : ILangRezeptBasisList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("88F4D355-0EAA-11D3-96F8-00400564C3EC"), CoClass(typeof(LangRezeptEintragClass))]
    public interface LangRezeptEintrag : ILangRezeptEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1F944954-D5F2-11D2-96C3-00400564C3EC"), CoClass(typeof(LeistungszifferClass))]
    public interface Leistungsziffer : ILeistungsziffer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("69BEA6FC-0626-4C12-B4E4-20C4CA8D7CCD"), CoClass(typeof(LeistungszifferListClass))]
    public interface LeistungszifferList : ILeistungszifferList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("573F31C2-A440-4629-9438-CA748E4F1E20"), CoClass(typeof(ListenbesitzerClass))]
    public interface Listenbesitzer : IListenbesitzer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("15E9113B-F964-4893-8566-EF2C37EE908A"), CoClass(typeof(ListengruppeClass))]
    public interface Listengruppe : IListengruppe { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("300547B5-BE47-41C4-BECA-00FA2B08F17C"), CoClass(typeof(MedikamentClass))]
    public interface Medikament : IMedikament { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1BCF30F7-5251-11D4-984D-00400564C3EC"), CoClass(typeof(MedikamentListClass))]
    public interface MedikamentList : IMedikamentList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B9218565-B989-11D1-945C-0040055DBCBC"), CoClass(typeof(NamensdatenClass))]
    public interface Namensdaten : INamensDaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D37-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(NotfallVertreterScheinClass))]
    public interface NotfallVertreterSchein : INotfallVertreterSchein { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("ABB29241-7CB2-422F-866B-D442CC75DB24"), CoClass(typeof(ObjectExporterClass))]
    public interface ObjectExporter : IObjectExporter { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("86F25DDE-46A7-4418-9AE4-C0D8E0E7D117"), CoClass(typeof(ObjectImporterClass))]
    public interface ObjectImporter : IObjectImporter { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("95D6A2A9-7DFB-4326-99F2-205CFBAB7CBC"), CoClass(typeof(OleDKGAbrechnungsEinstellungenClass))]
    public interface OleDKGAbrechnungsEinstellungen : IDKGAbrechnungsEinstellungen { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("101862CA-0DA8-4BB0-B905-7CD9C289195B"), CoClass(typeof(OleGebuehrenwertClass))]
    public interface OleGebuehrenwert : IGebuehrenwert { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("98383EFE-0416-4DD1-8DEE-E1CCA4450283"), CoClass(typeof(OlePLZManagerClass))]
    public interface OlePLZManager : IPLZManager { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("714BD03E-A28E-42EC-82F7-56E772C22F59"), CoClass(typeof(OleQuittungsinformationClass))]
    public interface OleQuittungsinformation : IQuittungsinformation { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("2F8BA03E-44FE-4B20-9A78-A537A4128BF5"), CoClass(typeof(OphthEintragsParameterClass))]
    public interface OphthEintragsParameter : IOphthEintragsParameter { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("AEBD0D0D-7230-446F-9272-2F83CAB6E75F"), CoClass(typeof(OphthEintragsParameterListClass))]
    public interface OphthEintragsParameterList : IOphthEintragsParameterList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("09E1E756-C432-4AA3-AEB9-C5921E938921"), CoClass(typeof(OPSchluesselClass))]
    public interface OPSchluessel : IOPSchluessel { }

    /// <summary>
    /// Dispatch interface: besides IPatient the patient carries data properties outside the type
    /// library. They carry no DispId, so calls on a COM patient bind to them by name.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("B9218561-B989-11D1-945C-0040055DBCBC")]
    [CoClass(typeof(PatientClass))]
    public interface Patient : IPatient {
        object Nummer { get; }
        object Namensdaten { get; }
        object Geburtsdaten { get; }
        object Adressdaten { get; }
        Karteikarte Karteikarte { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    public partial class PatientClass
    {
        public virtual extern object Nummer { get; }
        public virtual extern object Namensdaten { get; }
        public virtual extern object Geburtsdaten { get; }
        public virtual extern object Adressdaten { get; }
        public virtual extern Karteikarte Karteikarte { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B9218562-B989-11D1-945C-0040055DBCBC"), CoClass(typeof(personClass))]
    public interface person : IPerson { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A99B3364-592B-11D2-9625-00400564C3EC"), CoClass(typeof(PostanschriftClass))]
    public interface Postanschrift : IPostanschrift { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("D9784894-0CE5-11D2-94C6-0040055DBCBC"), CoClass(typeof(PraxisClass))]
    public interface Praxis : IPraxis { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("D9784897-0CE5-11D2-94C6-0040055DBCBC"), CoClass(typeof(praxisarztClass))]
    public interface praxisarzt : IPraxisarzt { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("2DE1712B-93B8-4588-9CAB-F9CC7D0387F4"), CoClass(typeof(PraxisgebuehrAssistentClass))]
    public interface PraxisgebuehrAssistent : IPraxisgebuehrAssistent { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("652151FE-6801-45DC-8A3A-FD5863D4ADFD"), CoClass(typeof(PraxisgebuehrstatusEintragClass))]
    public interface PraxisgebuehrstatusEintrag : IPraxisgebuehrstatusEintrag { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("9CE636C6-B8F2-11D1-945B-0040055DBCBC"), CoClass(typeof(PraxisgemeinschaftClass))]
    public interface Praxisgemeinschaft : IPraxisgemeinschaft { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("22111014-6417-11D2-962F-00400564C3EC"), CoClass(typeof(PraxisstempelClass))]
    public interface Praxisstempel : IPraxisstempel { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("291FDF75-1A5B-11D3-9703-00400564C3EC"), CoClass(typeof(PrivatabrechnungsartClass))]
    public interface Privatabrechnungsart : IPrivatabrechnungsart { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4E05A985-509F-11D3-9740-00400564C3EC"), CoClass(typeof(PrivatabrechnungsEinstellungenClass))]
    public interface PrivatabrechnungsEinstellungen : IPrivatabrechnungsEinstellungen { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("D978489A-0CE5-11D2-94C6-0040055DBCBC"), CoClass(typeof(PrivatabrechnungsgruppeClass))]
    public interface Privatabrechnungsgruppe : IPrivatabrechnungsgruppe { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("6CC27C13-5C4E-11D2-8C01-00400564C40B"), CoClass(typeof(PrivatBehandlungsfallClass))]
    public interface PrivatBehandlungsfall : IPrivatBehandlungsfall { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("AF802095-809B-11D3-976E-00400564C3EC"), CoClass(typeof(PrivatBGBehandlungsfallClass))]
    public interface PrivatBGBehandlungsfall : IPrivatBGBehandlungsfall { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E685D183-05B2-11D2-94C1-0040055DBCBC"), CoClass(typeof(PrivatBGRechnungClass))]
    public interface PrivatBGRechnung : IPrivatBGRechnung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("40445581-D6BD-11D2-96C4-00400564C3EC"), CoClass(typeof(PrivatkasseClass))]
    public interface Privatkasse : IPrivatkasse { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E7FB09C0-0119-473C-98F6-5E74BBD433C6"), CoClass(typeof(PrivatrechnungClass))]
    public interface Privatrechnung : IPrivatrechnung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E625A51F-DA7E-4FE2-A53B-AD85DA5B4CA8"), CoClass(typeof(PrivatSonstigeEinstellungenClass))]
    public interface PrivatSonstigeEinstellungen : IPrivatSonstigeEinstellungen { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("99BA1694-B43F-11D2-B30A-00400564C416"), CoClass(typeof(PrivatversichertendatenClass))]
    public interface Privatversichertendaten : IPrivatversichertendaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("7CA2F96F-96AC-4B39-9CEA-9B81F207C920"), CoClass(typeof(PsychotherapieClass))]
    public interface Psychotherapie : IPsychotherapie { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("0CB271C5-861C-4521-BC31-609469D0B67E"), CoClass(typeof(PsychotherapieartClass))]
    public interface Psychotherapieart : IPsychotherapieart { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4CADA991-0D6E-4778-BCB5-21AEB056592A"), CoClass(typeof(PsychotherapiegruppeClass))]
    public interface Psychotherapiegruppe : IPsychotherapiegruppe { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4E05A988-509F-11D3-9740-00400564C3EC"), CoClass(typeof(PVSEinstellungenClass))]
    public interface PVSEinstellungen : IPVSEinstellungen { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("3995562C-F849-4B93-A5E2-1BA51BE796A6"), CoClass(typeof(RecallartClass))]
    public interface Recallart : IRecallart { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E685D186-05B2-11D2-94C1-0040055DBCBC"), CoClass(typeof(RechnungsEmpfaengerClass))]
    public interface RechnungsEmpfaenger : IRechnungsEmpfaenger { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("1F944957-D5F2-11D2-96C3-00400564C3EC"), CoClass(typeof(RegelwerkClass))]
    public interface Regelwerk : IRegelwerk { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("83E34D39-C7CC-11D1-9477-0040055DBCBC"), CoClass(typeof(ScheinDatenClass))]
    public interface ScheinDaten : IScheinDaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B9218566-B989-11D1-945C-0040055DBCBC"), CoClass(typeof(SchwangerschaftClass))]
    public interface Schwangerschaft : ISchwangerschaft { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B860C494-7CAA-44E6-92EB-31CDB252C028"), CoClass(typeof(SonstigePersonClass))]
    public interface SonstigePerson : ISonstigePerson { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("17B29E1D-63EB-4D96-938F-421E40D08418"), CoClass(typeof(SprechstundenbedarfClass))]
    public interface Sprechstundenbedarf : ISprechstundenbedarf { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("E1ADC165-82D6-11D3-9771-00400564C3EC"), CoClass(typeof(StationaereBehandlungClass))]
    public interface StationaereBehandlung : IStationaereBehandlung { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("23D5C355-2455-11D6-98A8-0050BAC81CEF"), CoClass(typeof(SterbedatenClass))]
    public interface Sterbedaten : ISterbedaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4E69BD58-2CF5-41E0-B953-B34D8EAE5BFB"), CoClass(typeof(StringAuswahlClass))]
    public interface StringAuswahl : IStringAuswahl { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("AC635692-BF31-11D1-B93C-00400560088A"), CoClass(typeof(StringListClass))]
    public interface StringList : IStringList { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("AC067DB5-6433-11D3-9748-00400564C3EC"), CoClass(typeof(StringToFixpointMapClass))]
    public interface StringToFixpointMap : IStringToFixpointMap { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DE74AEF7-0F1D-11D2-94C7-0040055DBCBC"), CoClass(typeof(SummenblockClass))]
    public interface Summenblock : ISummenblock { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("25E181D7-5E85-11D2-962B-00400564C3EC"), CoClass(typeof(SummenlisteClass))]
    public interface Summenliste : ISummenliste { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4A048C8A-0CF7-11D3-96F6-00400564C3EC"), CoClass(typeof(TagesplanClass))]
    public interface Tagesplan : ITagesplan { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("EA516A98-5A21-43F4-8C24-19DAB152E4E6"), CoClass(typeof(TagesplanMitDatumClass))]
    public interface TagesplanMitDatum : ITagesplanMitDatum { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A99B3367-592B-11D2-9625-00400564C3EC"), CoClass(typeof(TelefonnummerClass))]
    public interface Telefonnummer : ITelefonnummer { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("8B9F4431-0786-11D3-96F3-00400564C3EC"), CoClass(typeof(TerminClass))]
    public interface Termin : ITermin { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("BDA14A76-7C5A-47F3-968B-3C5392FB139B"), CoClass(typeof(TerminartClass))]
    public interface Terminart : ITerminart { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("04710EED-4FA0-4888-AD44-0F23B975E67C"), CoClass(typeof(UnbestimmteKrankenkasseClass))]
    public interface UnbestimmteKrankenkasse : IUnbestimmteKrankenkasse { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("93350A8B-F181-11D2-96D9-00400564C3EC"), CoClass(typeof(UserManagerClass))]
    public interface UserManager : IUserManager { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("F28EC9C5-B470-4D24-81B3-0B56F2B489BB"), CoClass(typeof(VeraxManagerClass))]
    public interface VeraxManager : IVeraxManager { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("FBE49EFF-890D-41B4-893F-F24CCA67072D"), CoClass(typeof(VeraxStatistikClass))]
    public interface VeraxStatistik : IVeraxStatistik { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("46A4C837-DEBA-4C4F-ADD5-5B39C2C0AB9B"), CoClass(typeof(VerordneteLangrezepteClass))]
    public interface VerordneteLangrezepte : IVerordneteLangrezepte { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("77222A14-3BEB-11D2-95FF-00400564C3EC"), CoClass(typeof(VerordneteMedikamenteClass))]
    public interface VerordneteMedikamente : IVerordneteMedikamente { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("28CC5AE5-1DAC-11D3-9707-00400564C3EC"), CoClass(typeof(VornameGeschlechtClass))]
    public interface VornameGeschlecht : IVornameGeschlecht { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("4A048C8D-0CF7-11D3-96F6-00400564C3EC"), CoClass(typeof(WochenplanClass))]
    public interface Wochenplan : IWochenplan { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("57CB4C3D-5573-4166-81BE-660943E78E5D"), CoClass(typeof(ZeilenmakroClass))]
    public interface Zeilenmakro : IZeilenmakro { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("D0D07BA2-1F57-4434-B02B-27B729865F5A"), CoClass(typeof(ZeitspanneClass))]
    public interface Zeitspanne : IZeitspanne { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("DE74AEF4-0F1D-11D2-94C7-0040055DBCBC"), CoClass(typeof(ZiffernblockClass))]
    public interface Ziffernblock : IZiffernblock { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B9641BE6-80F2-4B45-82C0-434A710EB98B"), CoClass(typeof(ZiffernkettenmakroClass))]
    public interface Ziffernkettenmakro : IZiffernkettenmakro { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("10185775-2164-42CC-8E5B-E284D5613472"), CoClass(typeof(ZusatzdatenClass))]
    public interface Zusatzdaten : IZusatzdaten { }
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("B5EE364D-69BE-44D4-99CE-38E5C1AE2A5B"), CoClass(typeof(ZusatzinhalteClass))]
    public interface Zusatzinhalte : IZusatzinhalte { }
}
