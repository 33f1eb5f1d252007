/*
 * Declares six COM interfaces in the DalraRo namespace through which .NET code calls objects of a
 * COM server over IDispatch only, so each call is routed by its DispId rather than by a vtable
 * slot. Five of them share one member set (CheckOut, CheckIn, UndoCheckOut, IsSame, IsRemoved,
 * RefAsString, IsPersistent, HasDBType, UpdateAllObservers, SaveChanges, HasType, IsNull) with the
 * same DispIds, except ITextbaustein, whose copies sit 0x10000 higher. ITherapieManager instead
 * creates, finds and deletes Therapie objects from KarteikartenZeile rows. Objects travel as
 * interface pointers, strings as BSTRs and loosely typed arguments as IDispatch or VARIANT. The
 * declarations hold no state and enforce no call order themselves.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch, so the runtime invokes each member
    /// through IDispatch::Invoke with its DispId; reordering members is harmless, but each DispId
    /// must equal the one the server publishes or the call reaches a different member. TypeLibType
    /// 0x1000 is the FDispatchable flag.
    /// </summary>
    [ComImport, Guid("8B9F442C-0786-11D3-96F3-00400564C3EC"), 
     InterfaceType((short)2), TypeLibType((short)0x1000)]
    public interface ITerminressourcengruppe
    {
        /// <summary>
        /// ClearRessourcen, InsertRessource and RemoveRessource use the low DispIds 3 to 5, which
        /// belong to this interface alone, ahead of the shared set starting at 0x10004.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearRessourcen();
        /// <summary>
        /// The Terminressource argument is marshaled as an interface pointer rather than as
        /// IDispatch, and the bool result comes back from a VARIANT_BOOL.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertRessource([MarshalAs(UnmanagedType.Interface)] Terminressource neueRessource);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveRessource([MarshalAs(UnmanagedType.Interface)] Terminressource alteRessource);
        /// <summary>
        /// Of CheckOut, CheckIn and UndoCheckOut only CheckOut returns a value, so it is the only
        /// one of the three whose outcome a caller can test.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        /// <summary>
        /// IsSame takes its argument as IDispatch, so the compiler accepts any object here, not
        /// only another ITerminressourcengruppe.
        /// </summary>
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        /// <summary>
        /// RefAsString returns a BSTR that the marshaler converts into a managed string.
        /// </summary>
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        /// <summary>
        /// HasDBType and HasType are separate dispatch members (0x1000b and 0x20002), each taking
        /// the name to test as a BSTR; swapping one for the other calls a different server member.
        /// </summary>
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both parameters are VARIANTs marked Optional, so callers may omit either; C# then passes
        /// Type.Missing, which reaches the server as a missing-parameter VARIANT.
        /// </summary>
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit at 0x20002 and 0x20003 here and in ITherapie, ITerminvergaberegel
        /// and ITerminvergabebaustein, so one DispId pair serves all four.
        /// </summary>
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// ITherapie carries only the shared member set, at the same DispIds as
    /// ITerminressourcengruppe, with no members of its own below 0x10004.
    /// </summary>
    [ComImport, InterfaceType((short)2), Guid("B0FA47F1-597A-4167-B848-77500F8A9A85"), 
     TypeLibType((short)0x1000)]
    public interface ITherapie
    {
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Attribute order differs from the neighbouring members but has no effect; only DispId
        /// 0x1000c identifies the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// ITherapieManager has no CheckOut or CheckIn members, and its HasType and IsNull sit at
    /// 0x10002 and 0x10003 rather than 0x20002 and 0x20003 as in the object interfaces.
    /// </summary>
    [ComImport, Guid("DB12F20B-0766-4C62-BC11-F7F12169AE8A"), TypeLibType((short)0x1000), 
     InterfaceType((short)2)]
    public interface ITherapieManager
    {
        /// <summary>
        /// Diagnosenzeile and Verordnungszeile share one type, so passing them in swapped order
        /// compiles and reaches the server unchanged; only argument position tells them apart.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Therapie neu([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile Diagnosenzeile, [MarshalAs(UnmanagedType.Interface)] KarteikartenZeile Verordnungszeile);
        /// <summary>
        /// This lookup returns one Therapie interface pointer for the given row, whereas the
        /// sucheAlle members below return a DBList.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Therapie sucheTherapieZuVerordnungsZeile([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile karteizeile);
        /// <summary>
        /// loesche and loescheZuGeloeschterKarteizeile both report through a bool, one starting
        /// from a Therapie and the other from a KarteikartenZeile.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool loesche([MarshalAs(UnmanagedType.Interface)] Therapie Therapie);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool loescheZuGeloeschterKarteizeile([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile karteizeile);
        /// <summary>
        /// von and bis are sent as VT_DATE OLE Automation dates inside the dispatch call; that
        /// format keeps no DateTime.Kind, so local and UTC values with the same clock reading
        /// arrive identical.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList exportiere(System.DateTime von, System.DateTime bis, [MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        /// <summary>
        /// nurOhneFolgetherapien travels as a VARIANT_BOOL; this member and
        /// sucheAlleTherapienVonBehFall differ only in the object the search starts from, a
        /// KarteikartenZeile or a behandlungsfall.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList sucheAlleTherapienZuDiagZeile([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile karteizeile, bool nurOhneFolgetherapien);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList sucheAlleTherapienVonBehFall([MarshalAs(UnmanagedType.Interface)] behandlungsfall fall, bool nurOhneFolgetherapien);
        /// <summary>
        /// loescheUngueltigeTherapien takes no arguments and returns a bool.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool loescheUngueltigeTherapien();
        /// <summary>
        /// Unlike loescheZuGeloeschterKarteizeile, this member types its row as an IDispatch
        /// object, so the compiler accepts any object and a wrong type can only show at run time.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool loescheWennUngueltig([MarshalAs(UnmanagedType.IDispatch)] object karteizeile);
        [DispId(0x10002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x10003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// ITerminvergaberegel adds one member of its own, AppendBaustein at DispId 3, in front of the
    /// shared member set.
    /// </summary>
    [ComImport, InterfaceType((short)2), Guid("3D1E0102-3F5E-467C-A6F6-10E92CEB7E77"), 
     TypeLibType((short)0x1000)]
    public interface ITerminvergaberegel
    {
        /// <summary>
        /// AppendBaustein returns nothing, so unlike InsertRessource the call gives the caller no
        /// bool back.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void AppendBaustein([MarshalAs(UnmanagedType.Interface)] Terminvergabebaustein baustein);
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// ITerminvergabebaustein has only the shared member set, at the same DispIds as ITherapie and
    /// ITerminvergaberegel.
    /// </summary>
    [ComImport, TypeLibType((short)0x1000), Guid("D01A9FC1-4CD4-472A-B564-79F8B4FF7F9A"), 
     InterfaceType((short)2)]
    public interface ITerminvergabebaustein
    {
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }

    /// <summary>
    /// Here the shared members sit 0x10000 higher than in the other interfaces, e.g. CheckOut at
    /// 0x20004 instead of 0x10004 and IsNull at 0x30003 instead of 0x20003, so DispIds copied from
    /// another interface would call the wrong member.
    /// </summary>
    [ComImport, TypeLibType((short)0x1000), InterfaceType((short)2), Guid("B4871F02-44EB-4C7A-A006-46194970FF3F")]
    public interface ITextbaustein
    {
        /// <summary>
        /// AsZeilenmakro returns a bare IDispatch object, so callers must cast it or use dynamic to
        /// reach its members.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object AsZeilenmakro();
        /// <summary>
        /// Remove (DispId 4) and IsRemoved (0x20007) are separate members; only the DispId decides
        /// which one the server runs.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Remove();
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(0x20006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20007)]
        bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// As in the other interfaces, both VARIANT arguments are optional and may be left out by
        /// the caller.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000d)]
        void SaveChanges();
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// IsNull closes the shared set at 0x30003; any member added to this interface needs a
        /// DispId the server exposes.
        /// </summary>
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
