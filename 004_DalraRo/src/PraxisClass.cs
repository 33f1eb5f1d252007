/*
 * Wraps a creatable COM coclass for a practice object. Instantiating the class activates the COM
 * object with the declared CLSID, and each extern member is a runtime-provided stub that forwards
 * to that object through IPraxis or Praxis. The practice-specific members handle codes, substitute
 * contract strings and lookups. The tail repeats the CheckOut through IsNull set from the
 * postal-address class, with the same dispatch IDs. No managed state is held, so every result
 * comes from the COM side.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ClassInterface value 0 suppresses a generated class interface and TypeLibType value 2 flags
    /// the coclass as creatable, so clients cast to the implemented interfaces.
    /// </summary>
    [ComImport, Guid("D9784894-0CE5-11D2-94C6-0040055DBCBC"), TypeLibType((short) 2), ClassInterface((short) 0)]
    public class PraxisClass : IPraxis, Praxis
    {
        [DispId(0x1c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool isEinzelpraxis();
        [DispId(0x1d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void ClearLeistungskennzeichen();
        [DispId(0x1e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool HasLeistungskennzeichen([MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        /// <summary>
        /// The praxisarzt argument is marshalled as a COM interface pointer of that type, not as
        /// IDispatch, so the object passed must implement that interface.
        /// </summary>
        [DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool RemoveLeistungskennzeichen([MarshalAs(UnmanagedType.Interface)] praxisarzt praxisarzt, [MarshalAs(UnmanagedType.BStr)] string kennzeichen);
        /// <summary>
        /// erlaeuterung is optional; the two strings travel as BSTRs alongside the same interface
        /// pointer that RemoveLeistungskennzeichen takes.
        /// </summary>
        [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool InsertLeistungskennzeichen([MarshalAs(UnmanagedType.Interface)] praxisarzt praxisarzt, [MarshalAs(UnmanagedType.BStr)] string kennzeichen, [Optional, MarshalAs(UnmanagedType.BStr)] string erlaeuterung);
        /// <summary>
        /// Praxistyp is passed as a 16-bit integer, and the matching text returns as a BSTR that is
        /// converted to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string PraxistypAsString(short Praxistyp);
        [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string KvdtPraxistypbezeichnung();
        /// <summary>
        /// SpecialName marks this as the getter of a parameterised property Kassenbuch keyed by a
        /// BSTR name. C# cannot declare such properties, so it appears as a get_ method, and the
        /// result comes back as a late-bound IDispatch object.
        /// </summary>
        [SpecialName, DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get_Kassenbuch([MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// This is the getter of the parameterised EBMZiffern property and returns a
        /// LeistungszifferList interface; datumToCheck is optional, so callers may leave it out.
        /// </summary>
        [SpecialName, DispId(0x1001f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern LeistungszifferList get_EBMZiffern([Optional] DateTime datumToCheck);
        [DispId(0x1001a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void ClearUnterdrueckteAlternativen();
        /// <summary>
        /// The Insert, Remove and Is members for unterdrueckte Alternativen all take the same
        /// substVertragStr BSTR, and each returns a VARIANT_BOOL that is mapped to bool.
        /// </summary>
        [DispId(0x1001b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool InsertUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1001c)]
        public virtual extern bool RemoveUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsUnterdrueckteAlternative([MarshalAs(UnmanagedType.BStr)] string substVertragStr);
        [DispId(0x1001e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string FindBezeichnungFromOPSListe([MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);
        /// <summary>
        /// From here on the members carry the same dispatch IDs as in PostanschriftClass, 0x20004
        /// to 0x2000d plus 0x30002 and 0x30003; the attribute order differs from line to line but
        /// has no effect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20004), PreserveSig]
        public virtual extern bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void CheckIn();
        [DispId(0x20006), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsRemoved();
        [PreserveSig, DispId(0x20008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsPersistent();
        [PreserveSig, DispId(0x2000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both observer and action are optional and are marshalled as VARIANTs.
        /// </summary>
        [DispId(0x2000c), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [PreserveSig, DispId(0x2000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        [PreserveSig, DispId(0x30002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30003)]
        public virtual extern bool IsNull();
    }
}
