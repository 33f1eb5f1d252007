/*
 * Declares a second IDispatch-only COM interface bound by GUID, where every member call becomes an
 * IDispatch invocation keyed by its DispId. Methods hand back other component objects either
 * typed, marshalled as Interface such as DBList or Sterbedaten, or untyped as IDispatch objects
 * that callers cast or call late-bound. The check-out, comparison and persistence members of
 * IPVSEinstellungen appear again at the end under different DispIds, so each interface has to be
 * called through its own declaration. Three SpecialName methods expose parameterised properties of
 * the component instead of plain methods.
 */
namespace DalraRo {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// These are the same attribute values as on IPVSEinstellungen: the interface is dispatchable
    /// and IDispatch-only, so member order carries no meaning and only the DispIds do.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("674DD776-B8C5-11D1-945B-0040055DBCBC")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    public interface IPatient {
        
        /// <summary>
        /// tagestiefe and maxzeitpunkte are optional ints, and a C# caller that omits them sends 0
        /// for each, so the component receives the same value as an explicit 0.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        VerordneteMedikamente LetzteVerordnungen(
                                   [System.Runtime.InteropServices.OptionalAttribute()] int tagestiefe, 
                                   [System.Runtime.InteropServices.OptionalAttribute()] int maxzeitpunkte);
        
        /// <summary>
        /// The COM object the component returns is wrapped in a runtime callable wrapper typed as
        /// Schwangerschaft, so its members can be called without a cast.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        Schwangerschaft neueSchwangerschaft();
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        void loescheSchwangerschaft();
        
        /// <summary>
        /// The person is marshalled as a TMScript.TMObject interface pointer, and the component's
        /// COM boolean result is converted to a managed bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        bool insertZuBenachrichtigen(
                                     [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                                     TMScript.TMObject person);

        [System.Runtime.InteropServices.DispIdAttribute(26)]
        bool removeZuBenachrichtigen(
                                     [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                                     TMScript.TMObject person);

        /// <summary>
        /// gestellungsdatum is optional; when a C# caller omits it the compiler passes
        /// default(DateTime), which is still sent as an ordinary date value and not as a missing
        /// argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        bool insertDauerdiagnose(
                                 [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                                 diagnose diagnose, 
                                 [System.Runtime.InteropServices.OptionalAttribute()] System.DateTime gestellungsdatum);

        /// <summary>
        /// The result is the COM date returned by the component, converted to a DateTime.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        System.DateTime LetzterVorgang();
        
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        void ClearHausaerzte();

        /// <summary>
        /// RemoveHausarzt and InsertHausarzt take the kassenarzt as a TMScript.TMObject interface
        /// pointer, like the ZuBenachrichtigen members, and report the component's answer as a
        /// bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        bool RemoveHausarzt(
                            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                            TMScript.TMObject kassenarzt);

        [System.Runtime.InteropServices.DispIdAttribute(31)]
        bool InsertHausarzt(
                            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                            TMScript.TMObject kassenarzt);
        
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        void ClearZuBenachrichtigen();
        
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        void loescheSterbedaten();
        
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        Sterbedaten neueSterbedaten();

        /// <summary>
        /// maxAnzahl is a 16-bit short, and a C# caller that omits it sends 0.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        DBList AuswahlDauerdiagnosen(
                                     [System.Runtime.InteropServices.OptionalAttribute()] short maxAnzahl);
        
        /// <summary>
        /// The result arrives as a plain object from an IDispatch pointer, so reaching its members
        /// needs a cast to a known interface or late binding.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        object NeuePsychotherapie();

        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        object Psychotherapien();

        /// <summary>
        /// This has the same two optional ints as LetzteVerordnungen under its own DispId, but the
        /// result is typed as VerordneteLangrezepte.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        VerordneteLangrezepte LetzteLangrezeptVerordnungen(
                                         [System.Runtime.InteropServices.OptionalAttribute()] int tagestiefe, 
                                         [System.Runtime.InteropServices.OptionalAttribute()] int maxzeitpunkte);
        
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        object AktuellePsychotherapie();

        /// <summary>
        /// Typ is the only required argument. idList travels as a VARIANT and becomes an absent
        /// argument when omitted, while omitted dates arrive as default(DateTime).
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        DBList FilterKarteikartenzeilen(
                                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                                        string Typ, 
                                        [System.Runtime.InteropServices.OptionalAttribute()] 
                                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                                        object idList, 
                                        [System.Runtime.InteropServices.OptionalAttribute()] System.DateTime gueltigAb, 
                                        [System.Runtime.InteropServices.OptionalAttribute()] System.DateTime gueltigBis);

        /// <summary>
        /// maxAnzahl is again a short that becomes 0 when omitted, and aktiverFall is an optional
        /// behandlungsfall interface pointer.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        DBList AuswahlSaemtlicheDiagnosen(
                                           [System.Runtime.InteropServices.OptionalAttribute()] short maxAnzahl, 
                                           [System.Runtime.InteropServices.OptionalAttribute()] 
                                           [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                                           behandlungsfall aktiverFall);
        
        /// <summary>
        /// The optional maxzeitpunkte sits between required parameters, so a C# caller must either
        /// pass it explicitly or name the following arguments to skip it. arztOrPraxis is optional
        /// and marshalled as IDispatch, and the result is untyped.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        object LangrezeptVerordnungen(
                                      System.DateTime gueltigAb, 
                                      System.DateTime gueltigBis, 
                                      [System.Runtime.InteropServices.OptionalAttribute()] int maxzeitpunkte, 
                                      bool onlyDauerverordnungen, 
                                      [System.Runtime.InteropServices.OptionalAttribute()] 
                                      [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
                                      object arztOrPraxis);
        
        /// <summary>
        /// This has the same parameter shape and marshalling as LangrezeptVerordnungen, reached
        /// under its own DispId 43.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        object Verordnungen(
                            System.DateTime gueltigAb, 
                            System.DateTime gueltigBis, 
                            [System.Runtime.InteropServices.OptionalAttribute()] int maxzeitpunkte, 
                            bool onlyDauerverordnungen, 
                            [System.Runtime.InteropServices.OptionalAttribute()] 
                            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
                            object arztOrPraxis);

        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        object NeueGeburtsinformationen();

        [System.Runtime.InteropServices.DispIdAttribute(45)]
        void LoescheGeburtsinformationen();
        
        /// <summary>
        /// useCacheIfPossible has to be passed on every call, and the result comes back as an
        /// untyped IDispatch object.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        object GetAktuellerFall(bool useCacheIfPossible);
        
        /// <summary>
        /// The SpecialName attribute and the get_ prefix mark this as the getter of a parameterised
        /// property with DispId 49; C# still calls it as the method get_Dauerdiagnosenzeilen with
        /// both arguments.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, 
                                         [System.Runtime.InteropServices.OptionalAttribute()] 
                                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                                        praxisarzt nurVonArzt);

        /// <summary>
        /// get_Bankdaten and set_Bankdaten share DispId 50 as the read and write sides of one
        /// property indexed by the Praxis object, and in the setter p1 is the value assigned.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        object get_Bankdaten(
                             [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
                             object Praxis);

        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void set_Bankdaten(
                           [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
                           object Praxis, 
                           [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
                           object p1);

        /// <summary>
        /// start and Ende are both required and sent to the component as COM dates.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        object KarteizeilenNachErzeugungsdaten(System.DateTime start, 
                                                System.DateTime Ende);
        
        /// <summary>
        /// The numbers 65544 to 65549 here belong only to this interface. In IPVSEinstellungen the
        /// same numbers denote UndoCheckOut through SaveChanges, so DispIds must never be copied
        /// between the two declarations.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        string Name();

        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        string NameMitAlter();
        
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        string NameMitDatum();
        
        /// <summary>
        /// format is optional and marshalled as a BSTR, and the result comes back as a BSTR
        /// converted to a managed string.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        string AsString(
                        [System.Runtime.InteropServices.OptionalAttribute()] 
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                        string format);
        
        /// <summary>
        /// insertBeziehung and removeBeziehung take a person interface pointer, unlike the Hausarzt
        /// and ZuBenachrichtigen members, which take TMScript.TMObject.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        bool insertBeziehung(
                             [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                             person person);
        
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        bool removeBeziehung(
                             [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
                             person person);
        
        /// <summary>
        /// These members repeat IPVSEinstellungen by name and signature but carry numbers from
        /// another range, such as 131076 here against 65540 there for CheckOut. The same call made
        /// through the two interfaces therefore sends different DispIds, and each set must stay as
        /// declared.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131076)]
        bool CheckOut();
        
        [System.Runtime.InteropServices.DispIdAttribute(131077)]
        void CheckIn();
        
        [System.Runtime.InteropServices.DispIdAttribute(131078)]
        bool IsSame(
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
                object @object);
        
        [System.Runtime.InteropServices.DispIdAttribute(131079)]
        bool IsRemoved();
        
        [System.Runtime.InteropServices.DispIdAttribute(131080)]
        void UndoCheckOut();
        
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(131081)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(131082)]
        bool IsPersistent();
        
        [System.Runtime.InteropServices.DispIdAttribute(131083)]
        bool HasDBType(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string DBTypename);
        
        /// <summary>
        /// Both arguments are optional VARIANTs, and an omitted one is passed by C# as
        /// Type.Missing, which reaches the component as an absent argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131084)]
        void UpdateAllObservers(
                            [System.Runtime.InteropServices.OptionalAttribute()] 
                            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                            object observer, 
                            [System.Runtime.InteropServices.OptionalAttribute()] 
                            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                            object action);
        
        [System.Runtime.InteropServices.DispIdAttribute(131085)]
        void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull use 196610 and 196611 here, distinct from 131074 and 131075 for the
        /// same names in IPVSEinstellungen.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196610)]
        bool HasType(
                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                string Typename);
        
        [System.Runtime.InteropServices.DispIdAttribute(196611)]
        bool IsNull();
    }
}
