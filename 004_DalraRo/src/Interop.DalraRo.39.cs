/*
 * Declares managed wrappers for four COM coclasses so that .NET code can create them and call
 * their members. Each class is marked ComImport with its own CLSID, so constructing it with new
 * makes the runtime create the COM object. Each extern method has no managed body; the runtime
 * forwards the call to the matching member of the COM object through the interfaces the class
 * lists. All four classes expose the same twelve members in the same order, starting with CheckOut
 * and ending with IsNull, and two of the classes add members of their own. The managed side holds
 * no state, so every value read or written lives in the COM object.
 */
namespace DalraRo {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the CLSID used when this class is instantiated. FCanCreate marks the class as
    /// creatable. ClassInterfaceType.None means no separate class interface is generated, so
    /// callers reach the members through IPrivatkasse and Privatkasse.
    /// </summary>
    [ComImport()]
    [Guid("40445581-D6BD-11D2-96C4-00400564C3EC")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PrivatkasseClass : IPrivatkasse, Privatkasse {
        
        /// <summary>
        /// PreserveSig on every member keeps each signature exactly as it is written. CheckOut
        /// returns a COM boolean that the marshaler converts to bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131076)]
        public virtual extern bool CheckOut();

        /// <summary>
        /// CheckIn, UndoCheckOut and SaveChanges return nothing. To see the state after one of
        /// these calls, query the object again, for example with IsPersistent or IsRemoved.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so the object passed must expose
        /// IDispatch. The COM object does the comparison and returns the result as bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131078)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131080)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// RefAsString returns a BSTR, which the marshaler turns into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(131081)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();

        /// <summary>
        /// HasDBType and HasType both take a type name as a BSTR and return bool. They are separate
        /// calls with distinct DispIds, 131083 and 196610 in this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131083)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both parameters are object values marshaled as UnmanagedType.Struct, which means COM
        /// VARIANTs, and both are marked Optional. Each one can therefore carry any
        /// Automation-compatible value, such as a boxed number, a string or a COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131084)]
        public virtual extern void UpdateAllObservers(
            [Optional, MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131085)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        /// <summary>
        /// In this class, HasType and IsNull take DispIds 196610 and 196611, while the ten members
        /// before them run from 131076 to 131085.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// Like PrivatkasseClass, this class is created by CLSID and exposes members only through
    /// IPrivatrechnung and Privatrechnung. It adds a block of members with DispIds 65545 to 65571
    /// ahead of the shared group.
    /// </summary>
    [ComImport()]
    [Guid("E7FB09C0-0119-473C-98F6-5E74BBD433C6")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PrivatrechnungClass : IPrivatrechnung, Privatrechnung {
        
        /// <summary>
        /// Each member here marshaled with UnmanagedType.Interface returns a TMScript.TMMoney COM
        /// interface rather than a number. Amounts therefore stay COM objects, and any arithmetic
        /// on them has to go through that interface. The count and rate members return short or
        /// float instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney Restsumme();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney SummeEinzahlungen();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney SummeMahngebuehren();

        /// <summary>
        /// LetzteMahnungsnummer and HoechsteMahnungsnummer return a 16-bit short, with a range of
        /// -32768 to 32767. IsMahnungFaellig takes a 32-bit int, so passing one of these results to
        /// it widens without loss, while going the other way needs an explicit cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern short LetzteMahnungsnummer();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney FesteMahngebuehren();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65550)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney ProzentualeMahngebuehren();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65551)]
        public virtual extern short HoechsteMahnungsnummer();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65552)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney HoechsteFesteMahngebuehren();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65553)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney HoechsteMahngebuehrenInProzent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65554)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney RestSummeMitHoechsterMahnung();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65555)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney SummeHoechsteMahngebuehren();

        /// <summary>
        /// The ziffer parameter is a VARIANT, so the caller may pass any Automation type the COM
        /// side accepts. The result is a single-precision float, which holds about seven
        /// significant digits.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65556)]
        public virtual extern float StationaerAbschlag(
            [MarshalAs(UnmanagedType.Struct)] object ziffer);

        /// <summary>
        /// Datum is marshaled as an OLE Automation date, stored as a double, so DateTimeKind is not
        /// carried across. mNummer is a 16-bit short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65557)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney MahngebuehrenInProzentNachDatum(
            System.DateTime Datum, 
            short mNummer);

        /// <summary>
        /// This member has the same parameter shape as MahngebuehrenInProzentNachDatum, (DateTime,
        /// short), but uses DispId 65558 instead of 65557. Swapping the two calls still compiles,
        /// so check the member name at each call site.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65558)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney MahngebuehrenNachDatum(
            System.DateTime Datum, 
            short mNummer);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65559)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney SummeMitMehrwertsteuer();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65560)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney RestsummeMitMehrwertsteuer();

        /// <summary>
        /// Mehrwertsteuer returns a TMMoney interface, while Mehrwertsteuersatz returns a plain
        /// float. The two values have different types and cannot be mixed without conversion.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65561)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney Mehrwertsteuer();

        /// <summary>
        /// Zahlungsart returns a BSTR, which is turned into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65562)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Zahlungsart();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65563)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney RestsummeMitHoeMahngUndMWST();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65564)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney SummeStationaereAbschlaege();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65565)]
        public virtual extern float Mehrwertsteuersatz();

        /// <summary>
        /// The index is a 16-bit short. The result is an IDispatch pointer typed only as object, so
        /// callers must cast it to a known interface or use late binding to reach its members. The
        /// COM object decides which index values are valid.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65566)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object MehrwertsteuerEinzelziffer(short index);

        /// <summary>
        /// Datum crosses as an OLE Automation date and barzahlung as a COM boolean. buchungsSumme
        /// is an optional VARIANT, which lets the amount argument be left out. The outcome is
        /// returned as bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65567)]
        public virtual extern bool Buchen(
            System.DateTime Datum, 
            bool barzahlung, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object buchungsSumme);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65568)]
        public virtual extern bool IsMahnungFaellig(int mahnNummer);

        /// <summary>
        /// EineRechnungDrucken and EineMahnungWiederholen share the same shape: a BSTR Mahnungstyp,
        /// an optional short mahnungsNummer and a bool result. Here the number is a short, whereas
        /// IsMahnungFaellig takes an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65569)]
        public virtual extern bool EineRechnungDrucken(
            [MarshalAs(UnmanagedType.BStr)] string Mahnungstyp, 
            [Optional] short mahnungsNummer);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65570)]
        public virtual extern bool EineMahnungWiederholen(
            [MarshalAs(UnmanagedType.BStr)] string Mahnungstyp, 
            [Optional] short mahnungsNummer);

        /// <summary>
        /// RueckgaengigMachen takes no arguments and reports its result as bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65571)]
        public virtual extern bool RueckgaengigMachen();

        /// <summary>
        /// From here on, the members repeat the shared group with the same DispIds as
        /// PrivatkasseClass; CheckOut, for example, is 131076 in both. A caller binding late by
        /// DispId must use the numbers of the class it actually holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131076)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131078)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131080)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(131081)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131083)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131084)]
        public virtual extern void UpdateAllObservers(
            [Optional, MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131085)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// This class exposes only the shared group. Here that group starts at DispId 65540 instead of
    /// 131076, with the same member order; CheckOut is 65540 here, 65541 is CheckIn, and so on.
    /// </summary>
    [ComImport()]
    [Guid("99BA1694-B43F-11D2-B30A-00400564C416")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PrivatversichertendatenClass : IPrivatversichertendaten, Privatversichertendaten {
        
        /// <summary>
        /// The same member names carry different DispIds here than in PrivatkasseClass and
        /// PrivatrechnungClass. Numbers copied from one class will reach a different member in
        /// another class.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65545)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// The observer and action parameters are optional VARIANTs here as well, so the call shape
        /// matches the other classes even though the DispId is 65548.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
            [Optional, MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// HasType and IsNull take 131074 and 131075 in this class, after the run that ends with
        /// SaveChanges at 65549.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// This class is created by its own CLSID. It adds two members with the small DispIds 19 and 20
    /// in front of the shared group, which uses the same 65540-based numbering as
    /// PrivatversichertendatenClass.
    /// </summary>
    [ComImport()]
    [Guid("7CA2F96F-96AC-4B39-9CEA-9B81F207C920")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PsychotherapieClass : IPsychotherapie, Psychotherapie {
        
        /// <summary>
        /// GetSitzungsanzahl and SetSitzungsanzahl take art as a BSTR and Typ as a 16-bit short, in
        /// the same order. Get returns the count as a short, so values read back are limited to the
        /// short range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern short GetSitzungsanzahl(
            [MarshalAs(UnmanagedType.BStr)] string art, short Typ);

        /// <summary>
        /// SetSitzungsanzahl takes the new count as a short, so a larger int value needs an
        /// explicit cast, which can overflow; for example, 40000 becomes -25536 in an unchecked
        /// cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern void SetSitzungsanzahl(
            [MarshalAs(UnmanagedType.BStr)] string art, short Typ, short anzahl);

        /// <summary>
        /// The shared group in this class occupies DispIds 65540 to 65549, then 131074 and 131075,
        /// exactly as in PrivatversichertendatenClass.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65545)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
            [Optional, MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        /// <summary>
        /// IsNull returns a COM boolean converted to bool. Its DispId, 131075, matches
        /// PrivatversichertendatenClass but not the classes that use 196611.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }
}
