/*
 * Declares three dispatch-only COM interfaces that managed code uses to call a COM server's
 * person, postal address and practice objects. No method has a managed body. The runtime turns
 * each call into an IDispatch invoke keyed by its DispId, marshalling strings as BSTRs and the
 * Struct-marked object parameters as VARIANTs. All three interfaces share a set of check-out,
 * check-in, identity, persistence and type-test members, though each interface gives them
 * different DispIds. A caller gets an object from the server, casts it to one of these interfaces
 * and calls members by name, while dispatch is resolved only by the numeric id.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch, so calls are late bound through
    /// IDispatch rather than a vtable. The order of members here does not matter, but every DispId
    /// must match the id the server's object answers to, or the call fails at run time. The Guid
    /// identifies the interface when a COM object is cast to it.
    /// </summary>
    [ComImport, Guid("674DD77A-B8C5-11D1-945B-0040055DBCBC"), TypeLibType((short) 0x1000), InterfaceType((short) 2)]
    public interface IPerson
    {
        /// <summary>
        /// Name and the two variants below take no arguments and return BSTR strings, which arrive
        /// as managed strings.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string Name();
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string NameMitAlter();
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string NameMitDatum();
        /// <summary>
        /// format is marked Optional, so a caller may leave it out; this is unlike
        /// IPostanschrift.AsFormatString, where the format is required.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string AsString([MarshalAs(UnmanagedType.BStr), Optional] string format);
        /// <summary>
        /// insertBeziehung and removeBeziehung pass the other person as an interface pointer rather
        /// than as IDispatch, and return a boolean.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertBeziehung([MarshalAs(UnmanagedType.Interface)] DalraRo.person person);
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool removeBeziehung([MarshalAs(UnmanagedType.Interface)] DalraRo.person person);
        /// <summary>
        /// The members from here on repeat in all three interfaces under the same names, but their
        /// DispIds differ: in IPerson they start at 0x10004, while IPostanschrift and IPraxis use
        /// 0x20004 for CheckOut. Copying a declaration between interfaces without keeping that
        /// interface's own DispId would invoke a different member or none at all.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        /// <summary>
        /// IsSame takes any IDispatch object, so it can be given objects that are not typed as
        /// IPerson.
        /// </summary>
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are marshalled as VARIANTs, and either may be omitted.
        /// </summary>
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit in the 0x20002–0x20003 range here, whereas the other two
        /// interfaces declare the same pair at 0x30002 and 0x30003.
        /// </summary>
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Follows the same dispatch pattern as IPerson under its own Guid. Besides the shared members,
    /// it offers string formatting and IsValid, and its shared ids start at 0x20004.
    /// </summary>
    [ComImport, Guid("A99B3362-592B-11D2-9625-00400564C3EC"), InterfaceType((short) 2), TypeLibType((short) 0x1000)]
    public interface IPostanschrift
    {
        /// <summary>
        /// format is required here, so every call must supply a string.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string AsFormatString([MarshalAs(UnmanagedType.BStr)] string format);
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        /// <summary>
        /// IsValid uses 0x10004, which is the id CheckOut has in IPerson; the value is only
        /// meaningful within this interface.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsValid();
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(0x20006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Groups its practice-specific members in two ranges, 0x1c–0x24 and 0x1001a–0x1001f, ahead of
    /// the shared members at 0x2000x and 0x3000x.
    /// </summary>
    [ComImport, Guid("9CE636C9-B8F2-11D1-945B-0040055DBCBC"), InterfaceType((short) 2), TypeLibType((short) 0x1000)]
    public interface IPraxis
    {
        [DispId(0x1c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool isEinzelpraxis();
        [DispId(0x1d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearLeistungskennzeichen();
        /// <summary>
        /// DispId(30) is written in decimal and equals 0x1e, placing it between 0x1d and 0x1f. Only
        /// the numeric value matters for dispatch.
        /// </summary>
        [DispId(30), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasLeistungskennzeichen([MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        /// <summary>
        /// Removing a Leistungskennzeichen needs both the praxisarzt, passed as an interface
        /// pointer, and the kennzeichen string, whereas HasLeistungskennzeichen above checks by
        /// kennzeichen alone.
        /// </summary>
        [DispId(0x1f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveLeistungskennzeichen([MarshalAs(UnmanagedType.Interface)] DalraRo.praxisarzt praxisarzt, [MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        /// <summary>
        /// erlaeuterung is optional, while praxisarzt and kennzeichen must be supplied.
        /// </summary>
        [DispId(0x20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertLeistungskennzeichen([MarshalAs(UnmanagedType.Interface)] DalraRo.praxisarzt praxisarzt, [MarshalAs(UnmanagedType.BStr)] string kennzeichen, [MarshalAs(UnmanagedType.BStr), Optional] string erlaeuterung);
        /// <summary>
        /// Praxistyp is passed as a 16-bit short, so values outside -32768 to 32767 cannot be
        /// expressed.
        /// </summary>
        [DispId(0x21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string PraxistypAsString(short Praxistyp);
        [DispId(0x22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string KvdtPraxistypbezeichnung();
        /// <summary>
        /// SpecialName marks this as the getter of an indexed property keyed by Name. The result
        /// comes back as an untyped IDispatch object, so callers must cast it or bind late to use
        /// it.
        /// </summary>
        [DispId(0x24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName] [return: MarshalAs(UnmanagedType.IDispatch)]
        object get_Kassenbuch([MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// This is also a SpecialName getter, returning an interface pointer typed as
        /// LeistungszifferList. datumToCheck is marked Optional.
        /// </summary>
        [DispId(0x1001f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName] [return: MarshalAs(UnmanagedType.Interface)]
        DalraRo.LeistungszifferList get_EBMZiffern([Optional] DateTime datumToCheck);
        [DispId(0x1001a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearUnterdrueckteAlternativen();
        /// <summary>
        /// These three members all take the same substVertragStr key and return a boolean, while
        /// ClearUnterdrueckteAlternativen above takes no argument.
        /// </summary>
        [DispId(0x1001b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001e), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string FindBezeichnungFromOPSListe([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(0x20006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        /// <summary>
        /// Only the attribute order differs from the other declarations; dispatch uses the DispId
        /// value 0x30002.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
