/*
 * Declares a late-bound COM dispatch interface over an external object. Each call from .NET
 * becomes an IDispatch::Invoke carrying the member's DispId, so the DispId, not the name or the
 * declaration order, picks the member on the object. Amounts come back as TMScript.TMMoney
 * interface references, counts and reminder numbers as short, and rates as float. Strings cross as
 * BSTRs and DateTime arguments as OLE Automation dates. The DispIds fall into three blocks
 * (0x10009–0x10023, 0x20004–0x2000d, 0x30002–0x30003), and the last two blocks hold the same
 * lifecycle members that the sibling interfaces in this namespace declare under other IDs.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The runtime queries the COM object for this Guid when the object is cast to this interface,
    /// so the value must stay exactly as the object exposes it. TypeLibType 0x1000 is the
    /// FDispatchable flag, which matches the IDispatch-only interface type.
    /// </summary>
    [Guid("E760182D-B192-49EA-9AE1-9626C8F9B728")]
    [ComImport, TypeLibType(0x1000), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IPrivatrechnung
    {
        /// <summary>
        /// If a DispId is edited, the call is rebound to whatever member the object exposes under
        /// the new ID, and the compiler cannot detect the change. The TMMoney results are interface
        /// references rather than numeric values, so the object decides how they compare and add
        /// up.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney Restsumme();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney SummeEinzahlungen();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney SummeMahngebuehren();
        /// <summary>
        /// Reminder numbers and counts travel as 16-bit shorts (VT_I2), so nothing above 32767 can
        /// be represented on this side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        short LetzteMahnungsnummer();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney FesteMahngebuehren();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney ProzentualeMahngebuehren();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000f)]
        short HoechsteMahnungsnummer();
        [DispId(0x10010), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney HoechsteFesteMahngebuehren();
        [DispId(0x10011), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney HoechsteMahngebuehrenInProzent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10012)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney RestSummeMitHoechsterMahnung();
        [DispId(0x10013), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney SummeHoechsteMahngebuehren();
        /// <summary>
        /// ziffer is marshaled as a VARIANT, so any boxed value compiles here, and only the object
        /// decides which kinds it accepts. The float result is a 4-byte real (VT_R4), not a
        /// TMMoney.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10014)]
        float StationaerAbschlag([MarshalAs(UnmanagedType.Struct), In] object ziffer);
        /// <summary>
        /// Datum is sent as an OLE Automation DATE, a double, so the time of day in the DateTime
        /// crosses along with the day. mNummer is a short, like the other reminder numbers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10015)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney MahngebuehrenInProzentNachDatum([In] DateTime Datum, [In] short mNummer);
        [DispId(0x10016), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney MahngebuehrenNachDatum([In] DateTime Datum, [In] short mNummer);
        [DispId(0x10017), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney SummeMitMehrwertsteuer();
        [DispId(0x10018), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney RestsummeMitMehrwertsteuer();
        [DispId(0x10019), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney Mehrwertsteuer();
        /// <summary>
        /// The BSTR result arrives as a managed string; the marshaler frees the native BSTR, so the
        /// caller has nothing to release.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1001a)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Zahlungsart();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1001b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney RestsummeMitHoeMahngUndMWST();
        [DispId(0x1001c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMMoney SummeStationaereAbschlaege();
        [DispId(0x1001d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        float Mehrwertsteuersatz();
        /// <summary>
        /// The result is a bare IDispatch typed as object, which gives callers no compile-time
        /// members; they must cast it to a known interface or call it late-bound. index is a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1001e)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object MehrwertsteuerEinzelziffer([In] short index);
        /// <summary>
        /// buchungsSumme is optional. When a C# caller leaves it out, Type.Missing is passed and
        /// reaches the object as an omitted-parameter VARIANT, not as zero or null. Datum and
        /// barzahlung are always sent.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1001f)]
        bool Buchen([In] DateTime Datum, [In] bool barzahlung, [MarshalAs(UnmanagedType.Struct), Optional, In] object buchungsSumme);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10020)]
        bool IsMahnungFaellig([In] int mahnNummer);
        /// <summary>
        /// EineRechnungDrucken and EineMahnungWiederholen have identical signatures: a BSTR type
        /// name and an optional short. Only their DispIds (0x10021 and 0x10022) tell them apart, so
        /// swapping the two IDs would silently swap the calls.
        /// </summary>
        [DispId(0x10021), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool EineRechnungDrucken([MarshalAs(UnmanagedType.BStr), In] string Mahnungstyp, [Optional, In] short mahnungsNummer);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10022)]
        bool EineMahnungWiederholen([MarshalAs(UnmanagedType.BStr), In] string Mahnungstyp, [Optional, In] short mahnungsNummer);
        [DispId(0x10023), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool RueckgaengigMachen();
        /// <summary>
        /// A second DispId block starts here. CheckOut is 0x20004 in this interface but 0x10004 in
        /// IPrivatversichertendaten and IPsychotherapie, so these shared members cannot be copied
        /// between the interfaces with their attributes unchanged.
        /// </summary>
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20008)]
        void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, and each can be left out on its own, in which case
        /// it arrives as a missing parameter.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [MarshalAs(UnmanagedType.Struct), Optional, In] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull form a third block, 0x30002 and 0x30003. In the sibling interfaces
        /// the same two members sit at 0x20002 and 0x20003.
        /// </summary>
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
    }
}
