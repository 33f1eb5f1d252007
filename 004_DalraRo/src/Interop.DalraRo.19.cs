namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// TypeLibType 4096 marks the interface as dispatchable, and InterfaceType 2 is
    /// InterfaceIsIDispatch. Every call is therefore resolved through IDispatch by its DispId, not
    /// by its position in the vtable. Reordering the members is harmless, but changing any DispId
    /// or the Guid breaks the binding to the COM server without a compile error. ComImport means
    /// .NET supplies no implementation and only describes the server's contract. Strings cross as
    /// BSTRs, and IsSame expects an IDispatch reference, so a plain .NET object that is not
    /// COM-visible cannot be compared. The optional observer and action arguments are VARIANTs.
    /// When C# callers omit them, Type.Missing is passed, which arrives as a missing parameter.
    /// CheckOut returns whether the checkout succeeded, so callers should follow a successful
    /// CheckOut with either CheckIn or UndoCheckOut to release the practice definitions.
    /// </summary>
    [TypeLibType(((short)(4096)))]
    [Guid("22111012-6417-11D2-962F-00400564C3EC")]
    [InterfaceType(((short)(2)))]
    [ComImport()]
    public interface IPraxisstempel
    {
        
        /// <summary>
        /// Ausgabe des Stempels als String
        /// </summary>
        /// <param name="separator">
        /// Trennzeichen</param>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString([In, MarshalAs(UnmanagedType.BStr)] string separator);
        
        /// <summary>
        /// Auschecken der Praxisdefinitionen, die an diesem Stempel hängen
        /// </summary>
        [DispId(65540)]
        bool CheckOut();
        
        /// <summary>
        /// Einchecken der Praxisdefinitionen
        /// </summary>
        [DispId(65541)]
        void CheckIn();
        
        /// <summary>
        /// Prüft anhand der eindeutigen internen Objekt-Kennung, ob ein Dispatchpointer auf dasselbe Objekt zeigt
        /// </summary>
        /// <param name="object">
        /// zu prüfende Objektreferenz</param>
        [DispId(65542)]
        bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// Prüft, ob dieser Stempel gelöscht wurde
        /// </summary>
        [DispId(65543)]
        bool IsRemoved();
        
        /// <summary>
        /// Rückgängigmachen des Auscheckens der Praxisdefinition
        /// </summary>
        [DispId(65544)]
        void UndoCheckOut();
        
        /// <summary>
        /// Eine Referenzbeschreibung zu diesem Objekt als String
        /// </summary>
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        /// <summary>
        /// Prüft, ob dieses Objekt eine Datenbank-Repräsentanz besitzt.
        /// </summary>
        [DispId(65546)]
        bool IsPersistent();
        
        /// <summary>
        /// Prüft den Datenbank-Typ dieses Objektes.
        /// </summary>
        /// <param name="DBTypename">
        /// Name des zu prüfenden Datenbanktyps</param>
        [DispId(65547)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// GUI-Methode: Alle Views zu diesem Model benachrichtigen über eine Änderung am Model.
        /// </summary>
        /// <param name="observer">
        /// [optional]</param>
        /// <param name="action">
        /// [optional]</param>
        [DispId(65548)]
        void UpdateAllObservers([In, Optional, MarshalAs(UnmanagedType.Struct)] object observer, [In, Optional, MarshalAs(UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// Änderungen in Private und Datenbank schreiben.
        /// </summary>
        [DispId(65549)]
        void SaveChanges();
        
        /// <summary>
        /// Prüft auf den aktuellen Typ des Objektes.
        /// </summary>
        /// <param name="Typename">
        /// zu prüfender Name des Objekttyps</param>
        [DispId(131074)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// Prüft, ob dies ein NULL-Objekt ist.
        /// </summary>
        [DispId(131075)]
        bool IsNull();
    }

    [TypeLibType(((short)(4096)))]
    [Guid("AF802093-809B-11D3-976E-00400564C3EC")]
    [InterfaceType(((short)(2)))]
    [ComImport()]
    public interface IPrivatBGBehandlungsfall
    {
        /// <summary>
        /// Ist der Fall als stationär oder ambulant eingeordnet (Workflow-Flag)
        /// </summary>
        [DispId(6)]
        bool IsStationaer();
        
        /// <summary>
        /// Den Fall als stationär einordnen
        /// </summary>
        /// <param name="stationaerFlag">
        /// stationärer Fall, ja/nein (true/false)</param>
        [DispId(7)]
        void Stationaer(bool stationaerFlag);

        /// <summary>
        /// Die Karteikarte zu diesem Behandlungsfall.
        /// </summary>
        [DispId(65560)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Karteikarte Karteikarte();
        
        /// <summary>
        /// Der Patient zu diesem Behandlungsfall.
        /// </summary>
        [DispId(65561)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Patient Patient();
        
        /// <summary>
        /// Prüft, ob ein BG-Fall bereits abgeschlossen wurde.
        /// </summary>
        [DispId(65562)]
        bool IsAbgeschlossen();
        
        /// <summary>
        /// Eine Diagnose für die Abrechnung eintragen.
        /// </summary>
        /// <param name="diagnose">
        /// Die einzutragende Diagnose.</param>
        /// <param name="gestellungsdatum">
        /// [optional], Gestellungsdatum.</param>
        [DispId(65563)]
        bool insertAbrechnungsdiagnose([In, MarshalAs(UnmanagedType.Interface)] diagnose diagnose, [Optional] DateTime gestellungsdatum);
        
        /// <summary>
        /// Liste aller ZU-benachrichtigenden Ärzte am Behandlungsfall löschen.
        /// </summary>
        [DispId(65564)]
        void clearZuBenachrichtigendeAerzte();
        
        /// <summary>
        /// Einen neuen ZUB-Arzt anhängen.
        /// </summary>
        /// <param name="arzt">
        /// Der hinzuzufügende Arzt.</param>
        [DispId(65565)]
        bool insertZuBenachrichtigenderArzt([In, MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        
        /// <summary>
        /// Einen ZUB-Arzt aus der Liste löschen.
        /// </summary>
        /// <param name="arzt">
        /// Der zu entfernende Arzt.</param>
        [DispId(65566)]
        bool removeZuBenachrichtigenderArzt([In, MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        
        /// <summary>
        /// Prüft, ob dieses der Default-Behandlungsfall ist.
        /// </summary>
        [DispId(65567)]
        bool IsDefault();
        
        /// <summary>
        /// Auswahl der Abrechnungsdiagnosen.
        /// </summary>
        /// <param name="maxAnzahl">
        /// [optional], maximale Anzahl.</param>
        [DispId(65568)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlAbrechnungsdiagnosen([Optional] short maxAnzahl);
        
        /// <summary>
        /// Dauerdiagnosen.
        /// </summary>
        /// <param name="dauerdiagnosenbezug">
        /// [optional]</param>
        [DispId(65570)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [In, Optional, MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);
        
        /// <summary>
        /// Dauerdiagnosen und Abrechnungsdiagnosen.
        /// </summary>
        /// <param name="dauerdiagnosenbezug">
        /// [optional]</param>
        [DispId(65571)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList get_AbrechnUndDauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [In, Optional, MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);
        
        /// <summary>
        /// Zeilen mit Abrechnungsziffern.
        /// </summary>
        /// <param name="gueltigAb">
        /// [optional]</param>
        /// <param name="gueltigBis">
        /// [optional]</param>
        [DispId(65572)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList get_Abrechnungszeilen([Optional] DateTime gueltigAb, [Optional] DateTime gueltigBis);
        
        /// <summary>
        /// Auschecken des Behandlungsfalls.
        /// </summary>
        [DispId(131076)]
        bool CheckOut();
        
        /// <summary>
        /// Einchecken des Behandlungsfalls.
        /// </summary>
        [DispId(131077)]
        void CheckIn();
        
        /// <summary>
        /// Prüft anhand der eindeutigen internen Objekt-Kennung, ob ein Dispatchpointer auf dasselbe Objekt zeigt
        /// </summary>
        /// <param name="object">
        /// zu prüfende Objektreferenz</param>
        [DispId(131078)]
        bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// Prüft, ob dieses Objekt gelöscht wurde.
        /// </summary>
        [DispId(131079)]
        bool IsRemoved();
        
        /// <summary>
        /// Rückgängigmachen des Auscheckens.
        /// </summary>
        [DispId(131080)]
        void UndoCheckOut();
        
        /// <summary>
        /// Beschreibung als String.
        /// </summary>
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        /// <summary>
        /// Prüft, ob das Objekt eine Datenbankrepräsentanz besitzt.
        /// </summary>
        [DispId(131082)]
        bool IsPersistent();
        
        /// <summary>
        /// Prüft den Datenbanktyp.
        /// </summary>
        /// <param name="DBTypename">
        /// Name des Datenbanktyps</param>
        [DispId(131083)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Benachrichtigung der Views.
        /// </summary>
        /// <param name="observer">
        /// [optional]</param>
        /// <param name="action">
        /// [optional]</param>
        [DispId(131084)]
        void UpdateAllObservers([In, Optional, MarshalAs(UnmanagedType.Struct)] object observer, [In, Optional, MarshalAs(UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// Änderungen in Datenbank schreiben.
        /// </summary>
        [DispId(131085)]
        void SaveChanges();
        
        /// <summary>
        /// Prüft auf den aktuellen Typ.
        /// </summary>
        /// <param name="Typename">
        /// Name des Objekttyps</param>
        [DispId(196610)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// Prüft, ob dies ein NULL-Objekt ist.
        /// </summary>
        [DispId(196611)]
        bool IsNull();
    }
}
