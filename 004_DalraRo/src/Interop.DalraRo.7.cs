/*
 * Declares two late-bound COM interfaces through which managed code calls methods on objects of an
 * external component. Both are marked InterfaceIsIDispatch, so every call goes through
 * IDispatch::Invoke with the member's DispId. The runtime therefore matches each member by its
 * DispId, not by its name or its position in the declaration. Arguments and results cross as
 * Automation types: strings as BSTR, object parameters marked Struct as VARIANT, DateTime as an
 * OLE Automation DATE, and interface results as runtime callable wrappers of the named types. Both
 * interfaces end with the same twelve members, each under different DispIds.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    #region IBGBehandlungsfall
    /// <summary>
    /// ComImport means this type only describes an external COM interface and has no managed
    /// implementation. The Guid is the IID used in QueryInterface when a COM object is cast to this
    /// type. TypeLibType(4096) is TypeLibTypeFlags.FDispatchable.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(4096)]
    [Guid("6CC27C14-5C4E-11D2-8C01-00400564C40B")]
    public interface IBGBehandlungsfall
    {
        /// <summary>
        /// The result is marshaled as a plain IDispatch object, so callers must cast it or call it
        /// through late binding to reach its members.
        /// </summary>
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object CreateZusaetzlVersichertendaten(bool kassenFlag);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IstBesondereHB();

        /// <summary>
        /// This interface's DispIds fall into groups by their high 16 bits (0, 1, 2, 3 and 4). For
        /// example, 65542 = 1*65536 + 6 and 65543 = 1*65536 + 7.
        /// </summary>
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsStationaer();

        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Stationaer(bool stationaerFlag);

        /// <summary>
        /// 131096 = 2*65536 + 24, or 0x20018. The returned pointer is wrapped as the Karteikarte
        /// interface type.
        /// </summary>
        [DispId(131096)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        Karteikarte Karteikarte();

        [DispId(131097)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        Patient Patient();

        [DispId(131098)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsAbgeschlossen();

        /// <summary>
        /// If gestellungsdatum is omitted, C# passes default(DateTime) rather than a
        /// missing-argument marker, so the component receives a date value in both cases.
        /// </summary>
        [DispId(131099)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertAbrechnungsdiagnose(
            [MarshalAs(UnmanagedType.Interface)]
            diagnose diagnose,
            [Optional()] DateTime gestellungsdatum);

        [DispId(131100)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void clearZuBenachrichtigendeAerzte();

        /// <summary>
        /// arzt crosses as an interface pointer of the praxisarzt type. The bool result comes
        /// straight from the component.
        /// </summary>
        [DispId(131101)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertZuBenachrichtigenderArzt(
            [MarshalAs(UnmanagedType.Interface)]
            praxisarzt arzt);

        [DispId(131102)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool removeZuBenachrichtigenderArzt(
            [MarshalAs(UnmanagedType.Interface)]
            praxisarzt arzt);

        [DispId(131103)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsDefault();

        /// <summary>
        /// Declaration order does not matter here: AuswahlAbrechnungsdiagnosen below has 131104
        /// even though it is declared after 131106 and 131107. If dauerdiagnosenbezug is omitted,
        /// the compiler passes null, which arrives as a null BSTR.
        /// </summary>
        [DispId(131106)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional()][MarshalAs(UnmanagedType.BStr)]
 string dauerdiagnosenbezug);

        [DispId(131107)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList get_AbrechnUndDauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional()][MarshalAs(UnmanagedType.BStr)]
 string dauerdiagnosenbezug);

        /// <summary>
        /// If maxAnzahl is omitted, a short 0 is sent, not a missing-argument marker.
        /// </summary>
        [DispId(131104)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList AuswahlAbrechnungsdiagnosen([Optional()] short maxAnzahl);

        /// <summary>
        /// Each omitted bound is sent as default(DateTime). A call that supplies only gueltigAb
        /// therefore still sends a value for gueltigBis.
        /// </summary>
        [DispId(131108)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        DBList get_Abrechnungszeilen([Optional()] DateTime gueltigAb, [Optional()] DateTime gueltigBis);

        /// <summary>
        /// The shared members start here at 196612 to 196621 (0x30004 to 0x3000D), with HasType and
        /// IsNull at 0x40002 and 0x40003. In IBGRechnung the same members use 0x20004 to 0x2000D
        /// and 0x30002 to 0x30003. Copying a member between the two interfaces therefore means
        /// changing its DispId.
        /// </summary>
        [DispId(196612)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();

        [DispId(196613)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();

        /// <summary>
        /// The argument is marshaled as IDispatch. A managed object passed here is exposed to the
        /// component through a COM callable wrapper.
        /// </summary>
        [DispId(196614)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)]
 object @object);

        [DispId(196615)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();

        [DispId(196616)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();

        [DispId(196617)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string RefAsString();

        [DispId(196618)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();

        [DispId(196619)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)]
 string DBTypename);

        /// <summary>
        /// Both parameters are VARIANTs typed object. If one is omitted, C# passes Type.Missing,
        /// which the marshaler sends as VT_ERROR with DISP_E_PARAMNOTFOUND, the Automation way of
        /// marking an absent argument. The DateTime and short optionals in this file behave
        /// differently, since they send default values.
        /// </summary>
        [DispId(196620)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers(
            [Optional()][MarshalAs(UnmanagedType.Struct)]
 object observer,
            [Optional()][MarshalAs(UnmanagedType.Struct)]
 object action);

        [DispId(196621)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();

        [DispId(262146)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(262147)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    #endregion

    #region IBGRechnung
    /// <summary>
    /// This is a separate IID from IBGBehandlungsfall. Its DispIds use high words 1, 2 and 3, and
    /// many of its members return TMScript.TMMoney interface pointers rather than numbers.
    /// </summary>
    [ComImport()]
    [TypeLibType(4096)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("BA9F852F-E7CE-475C-BB45-3D5793735212")]
    public interface IBGRechnung
    {
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney Restsumme();

        [DispId(65546)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney SummeEinzahlungen();

        [DispId(65547)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney SummeMahngebuehren();

        /// <summary>
        /// The result crosses as VT_I2, so it lies between -32768 and 32767.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short LetzteMahnungsnummer();

        [DispId(65549)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney FesteMahngebuehren();

        [DispId(65550)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney ProzentualeMahngebuehren();

        [DispId(65551)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        short HoechsteMahnungsnummer();

        [DispId(65552)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney HoechsteFesteMahngebuehren();

        [DispId(65553)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney HoechsteMahngebuehrenInProzent();

        [DispId(65554)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney RestSummeMitHoechsterMahnung();

        [DispId(65555)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney SummeHoechsteMahngebuehren();

        /// <summary>
        /// ziffer is a VARIANT, so any Automation-compatible value can be passed. The result is a
        /// single-precision float (VT_R4), unlike the money results that come back as TMMoney
        /// pointers.
        /// </summary>
        [DispId(65556)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        float StationaerAbschlag([MarshalAs(UnmanagedType.Struct)]
 object ziffer);

        /// <summary>
        /// Datum crosses as a DATE, where the time of day is kept as a fraction of a day. mNummer
        /// is sent as VT_I2.
        /// </summary>
        [DispId(65557)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney MahngebuehrenInProzentNachDatum(DateTime Datum, short mNummer);

        [DispId(65558)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney MahngebuehrenNachDatum(DateTime Datum, short mNummer);

        [DispId(65559)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney SummeMitMehrwertsteuer();

        [DispId(65560)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney RestsummeMitMehrwertsteuer();

        [DispId(65561)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney Mehrwertsteuer();

        [DispId(65562)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string Zahlungsart();

        [DispId(65563)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney RestsummeMitHoeMahngUndMWST();

        [DispId(65564)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        TMScript.TMMoney SummeStationaereAbschlaege();

        /// <summary>
        /// The rate comes back as a float, while the amounts derived from it, such as
        /// Mehrwertsteuer, come back as TMMoney pointers.
        /// </summary>
        [DispId(65565)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        float Mehrwertsteuersatz();

        /// <summary>
        /// The element at index is returned as a plain IDispatch object, so it is used through a
        /// cast or through late binding.
        /// </summary>
        [DispId(65566)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object MehrwertsteuerEinzelziffer(short index);

        /// <summary>
        /// If buchungsSumme is omitted, it is sent as Type.Missing (VT_ERROR with
        /// DISP_E_PARAMNOTFOUND), so the component can tell an absent sum from a passed one.
        /// barzahlung crosses as a VARIANT_BOOL.
        /// </summary>
        [DispId(65567)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Buchen(DateTime Datum, bool barzahlung,
            [Optional()][MarshalAs(UnmanagedType.Struct)]
 object buchungsSumme);

        /// <summary>
        /// mahnNummer is an int (VT_I4), while the other reminder-number parameters and results in
        /// this interface are short (VT_I2). A value from HoechsteMahnungsnummer widens to int
        /// implicitly.
        /// </summary>
        [DispId(65568)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsMahnungFaellig(int mahnNummer);

        /// <summary>
        /// If mahnungsNummer is omitted, a short 0 is sent. Mahnungstyp crosses as a BSTR.
        /// </summary>
        [DispId(65569)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool EineRechnungDrucken([MarshalAs(UnmanagedType.BStr)]
 string Mahnungstyp,
            [Optional()] short mahnungsNummer);

        [DispId(65570)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool EineMahnungWiederholen([MarshalAs(UnmanagedType.BStr)]
 string Mahnungstyp,
            [Optional()] short mahnungsNummer);

        [DispId(65571)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RueckgaengigMachen();

        /// <summary>
        /// This is the shared member group with high word 2. These DispIds differ from the ones the
        /// same members use in IBGBehandlungsfall.
        /// </summary>
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();

        [DispId(131077)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();

        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)]
 object @object);

        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();

        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();

        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string RefAsString();

        [DispId(131082)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();

        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)]
 string DBTypename);

        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers(
            [Optional()][MarshalAs(UnmanagedType.Struct)]
 object observer,
            [Optional()][MarshalAs(UnmanagedType.Struct)]
 object action);

        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();

        /// <summary>
        /// HasType and IsNull use high word 3 here (196610 = 3*65536 + 2), whereas in
        /// IBGBehandlungsfall they use high word 4.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    #endregion
}
