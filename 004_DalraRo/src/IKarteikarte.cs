/*
 * Declares the .NET view of a COM dispatch interface whose members mostly create and return new
 * Kartei entry objects: text, billing, form, prescription, free-text prescription, picture,
 * letter, diagnosis, long prescription, lab, ophthalmology, sound, ECG, hyperlink and link
 * entries. It also returns the related behandlungsfall and Patient, sorts, runs Regelwerk and
 * VorAb checks, records import information and deletes a row. A set of CheckOut, CheckIn,
 * persistence and type-query members shares its names with the other interface here. The runtime
 * implements every call through IDispatch::Invoke using the DispId on each member. Returned
 * objects arrive as COM interface pointers that the runtime wraps for managed use.
 */
namespace DalraRo {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Apart from its GUID, the attributes match the other interface. The interface is
    /// IDispatch-only (InterfaceType 2) and FDispatchable (4096), and this GUID must match the
    /// server's interface id.
    /// </summary>
    [GuidAttribute("B1C161C5-DA7C-11D1-9494-0040055DBCBC")]
    [ComImport()]
    [TypeLibTypeAttribute(((short)(4096)))]
    [InterfaceTypeAttribute(((short)(2)))]
    public interface IKarteikarte {
        
        /// <summary>
        /// The method has the same name as its return type, which C# allows. The result is
        /// marshalled as a COM interface pointer, not as a VARIANT.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        behandlungsfall behandlungsfall();
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Patient Patient();
        
        /// <summary>
        /// Both strings are optional BSTRs, so a caller can create the entry with no ID or text and
        /// fill it in later through the returned object.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiTextEintrag NeuerTextEintrag(
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string ID, 
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string text);
        
        /// <summary>
        /// The text is passed as a VARIANT, so the server decides which value types it accepts.
        /// Only the bool flag is optional.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiAbrechnungsEintrag NeuerAbrechnungsEintrag(
            [MarshalAs(UnmanagedType.Struct)] object text, 
            [Optional()] bool ohneeinzelbestaetigung);
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiFormularEintrag NeuerFormularEintrag(
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string Bezeichnung);
        
        /// <summary>
        /// Name and Dosis are BSTRs, while Medikament is a VARIANT, so it can carry whatever the
        /// server accepts there. All three arguments are optional.
        /// </summary>
        [DispIdAttribute(9)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiVerordnungsEintrag NeuerVerordnungsEintrag(
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string Name, 
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string Dosis, 
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object Medikament);
        
        [DispIdAttribute(10)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiFreierRezeptEintrag NeuerFreierRezepttextEintrag(
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string ID, 
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string freierrezepttext);
        
        [DispIdAttribute(11)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiBildEintrag NeuerBildEintrag(
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string comment, 
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string picturePath);
        
        [DispIdAttribute(12)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiBriefEintrag NeuerBriefEintrag(
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string comment, 
            [MarshalAs(UnmanagedType.BStr)] [Optional()] string documentPath);
        
        /// <summary>
        /// The DateTime is marshalled as a COM DATE.
        /// </summary>
        [DispIdAttribute(13)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Sort([Optional()] System.DateTime abDatum);
        
        /// <summary>
        /// The diagnosis reference is a required IDispatch argument. The duration VARIANT and the
        /// DATE time point may be left out.
        /// </summary>
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiDiagnosenEintrag NeuerDiagnosenEintrag(
            [MarshalAs(UnmanagedType.IDispatch)] object dgRefOrGestDg, 
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object dauerDiagnose, 
            [Optional()] System.DateTime Zeitpunkt);
        
        /// <summary>
        /// Only this factory starts with a lower-case letter. Dispatch uses DispId 15, not the C#
        /// name, so the spelling does not affect the call.
        /// </summary>
        [DispIdAttribute(15)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiLangrezeptEintrag neuerLangRezeptEintrag(
            [MarshalAs(UnmanagedType.BStr)] string langrezeptkey, 
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object Langrezept);
        
        /// <summary>
        /// Takes no arguments, so every field of the new lab entry has to be set through the
        /// returned object.
        /// </summary>
        [DispIdAttribute(16)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiLaborEintrag NeuerLaborEintrag();
        
        [DispIdAttribute(17)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool PruefeRegelwerk([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispIdAttribute(18)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiOphthEintrag NeuerOphthEintrag();
        
        /// <summary>
        /// Unlike the picture and letter factories, which take optional BSTRs, this factory and the
        /// next two require both arguments as VARIANTs.
        /// </summary>
        [DispIdAttribute(19)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiSoundEintrag NeuerSoundEintrag(
            [MarshalAs(UnmanagedType.Struct)] object comment, 
            [MarshalAs(UnmanagedType.Struct)] object soundPath);
        
        [DispIdAttribute(20)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiEKGEintrag NeuerEKGEintrag(
            [MarshalAs(UnmanagedType.Struct)] object comment, 
            [MarshalAs(UnmanagedType.Struct)] object ekgPath);
        
        [DispIdAttribute(21)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiHyperlinkEintrag NeuerHyperlinkEintrag(
            [MarshalAs(UnmanagedType.Struct)] object comment, 
            [MarshalAs(UnmanagedType.Struct)] object hyperlinkPath);
        
        /// <summary>
        /// The ICD code, lok and sich are required BSTRs. The dauer VARIANT and the time point are
        /// optional.
        /// </summary>
        [DispIdAttribute(22)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiDiagnosenEintrag NeuerDiagnosenEintragFromICD(
            [MarshalAs(UnmanagedType.BStr)] string icdCode, 
            [MarshalAs(UnmanagedType.BStr)] string lok, 
            [MarshalAs(UnmanagedType.BStr)] string sich, 
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object dauer, 
            [Optional()] System.DateTime Zeitpunkt);
        
        /// <summary>
        /// The case and the Leistungsziffer list are passed as interface pointers rather than
        /// IDispatch, and the time point is required.
        /// </summary>
        [DispIdAttribute(23)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckVorAb(
            [MarshalAs(UnmanagedType.Interface)] behandlungsfall fall, 
            [MarshalAs(UnmanagedType.Interface)] LeistungszifferList ziffList, 
            System.DateTime Zeitpunkt);
        
        /// <summary>
        /// Returns nothing, so the server gives the caller no result to check here.
        /// </summary>
        [DispIdAttribute(24)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CreateImportinformation(
            [MarshalAs(UnmanagedType.BStr)] string iAbsender, 
            [MarshalAs(UnmanagedType.BStr)] string iMedium);
        
        /// <summary>
        /// The row to delete goes in as an IDispatch pointer. The optional bool is passed
        /// separately as loeschDocument.
        /// </summary>
        [DispIdAttribute(25)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool LoescheKarteizeile(
            [MarshalAs(UnmanagedType.IDispatch)] object loeschZeile, 
            [Optional()] bool loeschDocument);
        
        /// <summary>
        /// Returns the general KarteiEintrag type rather than a specific entry type. All three
        /// arguments are required VARIANTs.
        /// </summary>
        [DispIdAttribute(26)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KarteiEintrag NeuerLinkEintrag(
            [MarshalAs(UnmanagedType.Struct)] object comment, 
            [MarshalAs(UnmanagedType.Struct)] object documentPath, 
            [MarshalAs(UnmanagedType.Struct)] object copyToDocDocuments);
        
        /// <summary>
        /// These members share names with the other interface but sit under different DispIds:
        /// CheckOut is 65540 here and 131076 there. Each interface must keep its own numbers, or
        /// the call reaches a different member.
        /// </summary>
        [DispIdAttribute(65540)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispIdAttribute(65541)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        [DispIdAttribute(65542)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispIdAttribute(65543)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [DispIdAttribute(65544)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        [DispIdAttribute(65545)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispIdAttribute(65546)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [DispIdAttribute(65547)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both VARIANT arguments are optional, as in the other interface.
        /// </summary>
        [DispIdAttribute(65548)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers(
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object observer, 
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object action);
        
        [DispIdAttribute(65549)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull use 131074 and 131075 here, against 196610 and 196611 in the other
        /// interface.
        /// </summary>
        [DispIdAttribute(131074)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispIdAttribute(131075)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
