/*
 * Declares four COM coclass wrappers. Each is a ComImport class whose Guid is the class ID the
 * runtime uses to create the COM object when managed code calls new on it. None of the methods has
 * a managed body: each is extern, and the runtime forwards the call to the COM object through the
 * interfaces the class lists. Twelve members with DispIds from 0x10004 to 0x20003 repeat with the
 * same signatures in all four classes, and the Privatabrechnungsart and Privatabrechnungsgruppe
 * wrappers add their own members with lower DispIds. Every string parameter and string return is
 * marshaled as a BSTR.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// TypeLibType value 2 is the FCanCreate flag, which marks the coclass as creatable.
    /// ClassInterfaceType.None means no class interface is generated, so callers reach these
    /// members through the two implemented interfaces.
    /// </summary>
    [ComImport]
    [TypeLibType((short) 2), Guid("E625A51F-DA7E-4FE2-A53B-AD85DA5B4CA8"), ClassInterface(ClassInterfaceType.None)]
    public class PrivatSonstigeEinstellungenClass : IPrivatSonstigeEinstellungen, PrivatSonstigeEinstellungen
    {
        /// <summary>
        /// The InternalCall flag with an extern method leaves the call to the runtime, which
        /// dispatches it to the COM object. DispId 0x10004 is the same number CheckOut carries in
        /// the other three classes, so a late-bound call by DispId reaches the same member in all
        /// of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// DispIds 0x20002 and 0x20003 come from a separate range from the 0x10004 to 0x1000d block
        /// above, and all four classes keep both ranges.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// This class has the same twelve members with the same DispIds as the class above. Only the
    /// class ID and the implemented interfaces differ.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None), TypeLibType((short) 2), Guid("4E05A985-509F-11D3-9740-00400564C3EC")]
    public class PrivatabrechnungsEinstellungenClass : IPrivatabrechnungsEinstellungen, PrivatabrechnungsEinstellungen
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        /// <summary>
        /// Attribute order inside the brackets has no effect, so this member behaves like its
        /// counterparts whose DispId is listed second.
        /// </summary>
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// The first twelve members here have DispIds 8 through 19, all below the shared 0x10004 block
    /// that follows them.
    /// </summary>
    [ComImport, Guid("291FDF75-1A5B-11D3-9703-00400564C3EC"), TypeLibType((short) 2), ClassInterface(ClassInterfaceType.None)]
    public class PrivatabrechnungsartClass : IPrivatabrechnungsart, Privatabrechnungsart
    {
        /// <summary>
        /// This void method returns no status. Callers learn nothing of the outcome unless the COM
        /// object raises an error.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern void clearTexte();
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertText([MarshalAs(UnmanagedType.BStr)] string neuerText);
        /// <summary>
        /// The index is a 16-bit short, so positions above 32767 cannot be passed. Whether an
        /// out-of-range index gives false or an error is decided by the COM object, not this
        /// wrapper.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertTextAt(short index, [MarshalAs(UnmanagedType.BStr)] string neuerText);
        /// <summary>
        /// Like the other insert and remove methods, this returns a bool result supplied by the COM
        /// object.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeTextAt(short index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        public virtual extern void clearStationaerAbschlaege();
        /// <summary>
        /// The value crosses as a 32-bit float, so a double argument must be narrowed first. For
        /// example, 0.15 is stored as the nearest single-precision value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        public virtual extern bool insertStationaerAbschlag(float neuerAbschlag);
        /// <summary>
        /// This method takes the same short index as insertTextAt, plus a float value.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertStationaerAbschlagAt(short index, float neuerAbschlag);
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeStationaerAbschlagAt(short index);
        /// <summary>
        /// DispId 0x10 is 16, continuing the decimal run that ended at 15. This method and the next
        /// two take or return a float, and this one and SetPunktwertMitEinheit pair the float with
        /// a unit string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        public virtual extern float PunktwertInEinheit([MarshalAs(UnmanagedType.BStr)] string Einheit);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        public virtual extern float PunktwertInStandardeinheit();
        /// <summary>
        /// Value and unit are sent together in one call.
        /// </summary>
        [DispId(0x12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetPunktwertMitEinheit(float Wert, [MarshalAs(UnmanagedType.BStr)] string Einheit);
        /// <summary>
        /// The unit comes back as a BSTR-marshaled string with DispId 0x13, which is 19.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetPunktwerteinheit();
        /// <summary>
        /// From here on, the twelve shared members repeat with the same DispIds as in the two
        /// classes above.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// The observer and action arguments are VARIANTs and may both be omitted, as in the other
        /// classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// The own members of this class run from DispId 12 to 0x1b, which is 27, and are followed by
    /// the twelve shared members.
    /// </summary>
    [ComImport, TypeLibType((short) 2), Guid("D978489A-0CE5-11D2-94C6-0040055DBCBC"), ClassInterface(ClassInterfaceType.None)]
    public class PrivatabrechnungsgruppeClass : IPrivatabrechnungsgruppe, Privatabrechnungsgruppe
    {
        /// <summary>
        /// Name takes no arguments and returns a BSTR-marshaled string.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Name();
        /// <summary>
        /// The DBList result is marshaled as a COM interface pointer, not as a managed collection.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DBList Aerzte();
        /// <summary>
        /// Like clearPrivatBankverbindungen below, this takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        public virtual extern void clearBGBankverbindungen();
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void clearPrivatBankverbindungen();
        /// <summary>
        /// The argument is marshaled as an interface pointer of type TMScript.TMObject. The insert
        /// and remove pairs for both kinds of bank connection take this same type.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        public virtual extern bool insertBGBankverbindung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject neueBGBank);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        public virtual extern bool insertPrivatBankverbindung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject neuePrivatBank);
        /// <summary>
        /// The remove methods pass the object itself rather than an index, unlike
        /// removeMahngebuehrAt further down.
        /// </summary>
        [DispId(0x12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeBGBankverbindung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject alteBGBank);
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removePrivatBankverbindung([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject altePrivatBank);
        /// <summary>
        /// DispId 20 is written in decimal and equals 0x14, so it fills the gap between 0x13 above
        /// and 0x15 below.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void clearMahngebuehren();
        /// <summary>
        /// The index is a 16-bit short, as in the other At methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        public virtual extern bool removeMahngebuehrAt(short index);
        /// <summary>
        /// The value crosses as a TMScript.TMMoney interface pointer. This is the only insert
        /// method here that takes both an index and an object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        public virtual extern bool insertMahngebuehrAt(short index, [MarshalAs(UnmanagedType.Interface)] TMScript.TMMoney neueMahngebuehr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x17)]
        public virtual extern void clearPraxisaerzte();
        /// <summary>
        /// This method takes no arguments and returns nothing. Any effect is visible only through
        /// the COM object's state.
        /// </summary>
        [DispId(0x18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RechnungskopfDatenInit();
        /// <summary>
        /// The praxisarzt parameter is marshaled as an interface pointer. The bool result comes
        /// from the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        public virtual extern bool insertPraxisArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt praxisarzt);
        /// <summary>
        /// This method takes the same praxisarzt type as RemovePraxisarzt, plus a bool flag, but
        /// returns a DBList instead of a bool.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1a)]
        public virtual extern DBList CheckRemovePraxisarzt([MarshalAs(UnmanagedType.Interface)] praxisarzt doctorToRename, bool silentFlag);
        /// <summary>
        /// DispId 0x1b, which is 27, is the highest of this class's own members.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        public virtual extern bool RemovePraxisarzt([MarshalAs(UnmanagedType.Interface)] praxisarzt doctorToRemove);
        /// <summary>
        /// The shared block starts again at DispId 0x10004, with the same twelve members as the
        /// other classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// The two optional VARIANT parameters match those in the other three classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// IsNull keeps DispId 0x20003 here, as it does in every class in this namespace.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }
}
