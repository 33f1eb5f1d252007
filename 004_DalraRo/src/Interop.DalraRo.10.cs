/*
 * Declares dispatch-only COM interfaces through which .NET code calls into an external COM
 * library. Each interface has its own GUID. Every call goes late-bound through IDispatch::Invoke
 * using the DispId on the member, and the runtime supplies each body, so no managed logic runs
 * here. All five interfaces share twelve members (CheckOut, CheckIn, UndoCheckOut, IsSame,
 * IsRemoved, HasType, IsNull, RefAsString, IsPersistent, HasDBType, UpdateAllObservers,
 * SaveChanges) under the same DispIds. Some interfaces add their own members with low DispIds, and
 * IEBM2000Bedingung also hands back new objects from its InsertNew methods.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    

    /// <summary>
    /// Because the interface is InterfaceIsIDispatch, calls are matched by DispId, not by the order
    /// of members, so moving a member changes nothing while editing a DispId sends the call
    /// elsewhere. Casting a COM object to this type asks it for this Guid, so the Guid must match
    /// the one the library exposes.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("E4EFC653-CB63-4A5B-BC41-4DD8ABEB21B2")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Altersbedingung
    {
        
        /// <summary>
        /// CheckOut carries the same DispId in all five interfaces, so the shared members line up
        /// by number as well as by name. The bool result is converted by the interop layer from the
        /// COM boolean in the returned VARIANT.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        
        /// <summary>
        /// CheckIn and UndoCheckOut return nothing, so an error reported by the COM side reaches
        /// the caller only as an exception.
        /// </summary>
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CheckIn();
        
        /// <summary>
        /// The argument is marshalled as an IDispatch pointer, so a managed object passed here must
        /// be exposable through IDispatch. A null argument goes across as a null pointer.
        /// </summary>
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame(
            [MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        
        /// <summary>
        /// HasType and IsNull use DispIds from a different numeric range than the other shared
        /// members. The dispatcher matches only these numbers, so they stay exactly as written.
        /// </summary>
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType(
            [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
        
        /// <summary>
        /// The COM side returns a BSTR, which the marshaller copies into a managed string and then
        /// frees.
        /// </summary>
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasDBType(
            [MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both parameters are VARIANTs marked optional. When a caller omits one, C# passes
        /// Type.Missing, which reaches COM as an absent argument. Passing null instead sends an
        /// empty VARIANT, which the callee sees as a different value.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers(
            [Optional] [MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// Like the other void members, SaveChanges reports failure only through an exception
        /// raised from the COM error, never through a return value.
        /// </summary>
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
    }

    /// <summary>
    /// Repeats the twelve shared members and adds three members under DispIds 5 to 7 that work on a
    /// list of aussetzungsgrund strings.
    /// </summary>
    [ComImport()]
    [Guid("E022DFB0-2359-4EF1-8446-556E9DC8D548")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Anzahlbedingung
    {
        
        /// <summary>
        /// Clears the aussetzungsgrund list. It returns nothing, so callers learn nothing about how
        /// many entries were removed.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearAussetzungsgruende();
        
        /// <summary>
        /// Insert and Remove each return the bool produced by the COM object. What false means,
        /// such as a duplicate, an unknown entry or a refusal, is decided there and cannot be seen
        /// from this declaration.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool InsertAussetzungsgrund(
            [MarshalAs(UnmanagedType.BStr)] string aussetzungsgrund);
        
        /// <summary>
        /// Takes the same single BSTR argument as InsertAussetzungsgrund, so a value that was
        /// inserted can be passed back unchanged to remove it.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool RemoveAussetzungsgrund(
            [MarshalAs(UnmanagedType.BStr)] string aussetzungsgrund);
        
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CheckIn();
        
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame(
            [MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType(
            [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
        
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasDBType(
            [MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers(
            [Optional] [MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
    }

    /// <summary>
    /// Adds IsValid and AsString under DispIds 3 and 4 to the twelve shared members.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("0F1AC100-F20C-444A-88F4-4CDC783505B5")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Arztgruppe
    {
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsValid();
        
        /// <summary>
        /// The arguments travel in declared order: trennzeichen as a BSTR, then gruppeZuerst as a
        /// bool. How they shape the returned string is decided entirely by the COM object.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString(
            [MarshalAs(UnmanagedType.BStr)] string trennzeichen, bool gruppeZuerst);
        
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CheckIn();
        
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame(
            [MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType(
            [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
        
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasDBType(
            [MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers(
            [Optional] [MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
    }

    /// <summary>
    /// Declares only the twelve shared members, with no members of its own.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("14D5856A-C399-41BD-9340-9CD0BF25CEE2")]
    [ComImport()]
    public interface IEBM2000Ausschluss
    {
        
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CheckIn();
        
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame(
            [MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType(
            [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
        
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasDBType(
            [MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers(
            [Optional] [MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
    }

    /// <summary>
    /// Has the most members of the five: clear and insert pairs and list queries under DispIds 18
    /// to 28, an indexed getter at DispId 30, and the shared set. Its shared members are listed in
    /// a different order from the other interfaces, which has no effect on dispatch calls.
    /// </summary>
    [ComImport()]
    [Guid("841F1692-78A8-4400-8992-962C49652687")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IEBM2000Bedingung
    {
        
        /// <summary>
        /// Pairs with InsertScheinuntergruppe below. Each list in this interface has its own Clear
        /// member, and no member here clears all lists at once.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearScheinuntergruppenliste();
        
        /// <summary>
        /// InsertScheinuntergruppe takes the value as a string, while ContainsScheinuntergruppe at
        /// DispId 28 takes it as a 16-bit short. Callers therefore hold the same kind of entry in
        /// two forms.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool InsertScheinuntergruppe(
            [MarshalAs(UnmanagedType.BStr)] string scheinuntergruppe);
        
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearErforderlicheZusaetze();
        
        /// <summary>
        /// Adds one entry to the list that ClearErforderlicheZusaetze empties. The bool result
        /// comes straight from the COM object.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool InsertErforderlicherZusatz(
            [MarshalAs(UnmanagedType.BStr)] string gnrZusatz);
        
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearArztgruppenliste();
        
        /// <summary>
        /// Both arguments are strings, Fachgruppe first and then versorgungsbereich. Swapping them
        /// still compiles but delivers each value to the other parameter.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool InsertArztgruppe(
            [MarshalAs(UnmanagedType.BStr)] string Fachgruppe, 
            [MarshalAs(UnmanagedType.BStr)] string versorgungsbereich);
        
        /// <summary>
        /// ClearAltersbedingungliste and ClearAnzahlbedingungliste have no string-based insert
        /// partner. Entries for these lists are created through the two InsertNew methods below.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearAltersbedingungliste();
        
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearAnzahlbedingungliste();
        
        /// <summary>
        /// The COM object returns an interface pointer, which the runtime wraps as
        /// EBM2000Altersbedingung. The caller receives the new object directly and does not pass in
        /// any values.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        EBM2000Altersbedingung InsertNewAltersbedingung();
        
        /// <summary>
        /// Works the same way as InsertNewAltersbedingung, with the returned pointer wrapped as
        /// EBM2000Anzahlbedingung.
        /// </summary>
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        EBM2000Anzahlbedingung InsertNewAnzahlbedingung();
        
        /// <summary>
        /// The short is sent as a 16-bit integer, so only values from -32768 to 32767 can be
        /// tested.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool ContainsScheinuntergruppe(short sug);
        
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CheckIn();
        
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame(
            [MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasDBType(
            [MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers(
            [Optional] [MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
        
        /// <summary>
        /// In this interface HasType and IsNull come after SaveChanges. They keep the same DispIds
        /// as in the other four interfaces, so dispatch treats them identically.
        /// </summary>
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType(
            [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
        
        /// <summary>
        /// Declared as an ordinary method named get_scheinuntergruppe at DispId 30 rather than as a
        /// C# property, so callers invoke it with parentheses. The index goes across as an I2, for
        /// example index 5 as short 5, and the entry comes back as a managed string copied from a
        /// BSTR.
        /// </summary>
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_scheinuntergruppe(
            [MarshalAs(UnmanagedType.I2)] short index);
    }
}
