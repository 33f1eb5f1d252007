using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    //
    // Summary:
    //     The coclass VerordneteMedikamenteClass is the COM class that implements the COM
    //     interface VerordneteMedikamente.
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("77222A14-3BEB-11D2-95FF-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class VerordneteMedikamenteClass : IVerordneteMedikamente, VerordneteMedikamente
    {
        //
        // Summary:
        //     Creates a PropertyVector of New Medikamente for verordnung.
        //
        // Parameters:
        //   docOfAlternatives:
        //     MedikamentSubsitutioner.
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern TMScript.PropertyVector Auswahl([In][Optional][MarshalAs(UnmanagedType.Interface)] praxisarzt docOfAlternatives);

        //
        // Summary:
        //     Creates a PropertyVector of New Medikamente for verordnung with alternatives.
        //
        // Parameters:
        //   anzahl:
        //     Number of alternatives for every Medikament.
        //
        //   docOfAlternatives:
        //     MedikamentSubsitutioner.
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern TMScript.PropertyVector AuswahlMax([In] int anzahl, [Optional][MarshalAs(UnmanagedType.Interface)] praxisarzt docOfAlternatives);

        /// <summary>
        /// Getter of the indexed property Dosis, declared as a plain method. The SpecialName flag
        /// marks it as a property accessor, and C# callers invoke it as get_Dosis(i) because C# has
        /// no syntax for declaring indexed properties. The body is supplied by the COM object at
        /// run time, so DispId 6 must stay equal to the id in the type library; a changed id makes
        /// late-bound callers reach a different member or fail. The string comes back as a BSTR and
        /// is converted to a managed string by the interop marshaller.
        /// </summary>
        [DispId(6)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Dosis([In] int index);

        /// <summary>
        /// Getter of the indexed property Name, taking the same kind of int index argument as
        /// get_Dosis. DispId 7 is tied to the type library just like the other members, and the
        /// return value is marshalled from a BSTR. Renaming or reordering these accessors in C#
        /// leaves the COM side unchanged; only the DispId and the signature decide which member is
        /// called.
        /// </summary>
        [DispId(7)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name([In] int index);

        /// <summary>
        /// Getter of a property indexed by two ints: index for the entry and zeitpunktIndex for the
        /// time within that entry. get_CountOfVerordnungszeitpunkte takes the same index, so
        /// callers can read that count first and loop zeitpunktIndex from zero up to it. The
        /// DateTime return is marshalled by the runtime from the COM date type. DispId 8 must match
        /// the type library.
        /// </summary>
        [DispId(8)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern DateTime get_VerordnungsZeitpunkt([In] int index, [In] int zeitpunktIndex);

        /// <summary>
        /// Getter that returns how many Verordnungszeitpunkte exist for the given index; a result
        /// of zero leaves no valid zeitpunktIndex for get_VerordnungsZeitpunkt. DispId 9 is fixed
        /// by the type library, and SpecialName marks the method as a property accessor, like the
        /// getters above.
        /// </summary>
        [DispId(9)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int get_CountOfVerordnungszeitpunkte([In] int index);

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   Typename:
        //     The typename to test.
        [DispId(65538)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In][MarshalAs(UnmanagedType.BStr)] string Typename);

        //
        // Summary:
        //     Returns true if the object is actually a NullReference.
        [DispId(65539)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    //
    // Summary:
    //     The coclass VornameGeschlechtClass is the COM class that implements the COM interface
    //     VornameGeschlecht.
    [ComImport]
    [Guid("28CC5AE5-1DAC-11D3-9707-00400564C3EC")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class VornameGeschlechtClass : IVornameGeschlecht, VornameGeschlecht
    {
        //
        // Summary:
        //     Sets the check-out flag. Should be called before an object is started to be changed.
        //
        // Returns:
        //     True if successful, false if the object is already check-out by another client.
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client.
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        //
        // Summary:
        //     Tests whether another actor is referring to the same object.
        //
        // Parameters:
        //   object:
        //     Object of any type inheriting from TMNode to which is compared.
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([In][MarshalAs(UnmanagedType.IDispatch)] object @object);

        //
        // Summary:
        //     Tests if a node has been removed from the database
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client, no matter
        //     which client has checked it out.
        //
        // Remarks:
        //     Be warned, the other clients changes are destroyed without mercy.
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        //
        // Summary:
        //     Constructs a textual DB reference, which may be stored and passed around between
        //     clients.
        //
        // Returns:
        //     A textual reference to the object. The typename is part of the reference.
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        //
        // Summary:
        //     Checks if the object has been inserted into the database prior.
        //
        // Remarks:
        //     If the object has been removed from the database, this method yields to Treu
        //     too, s.a. IsRemoved.
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   DBTypename:
        //     The typename to test. It may contain additional blanks.
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In][MarshalAs(UnmanagedType.BStr)] string DBTypename);

        //
        // Summary:
        //     Updates observers by calling UpdateObserver on every observer.
        //
        // Parameters:
        //   observer:
        //     Optional observer provided, which is notified before any other observer.
        //
        //   action:
        //     An OPTIONAL parameter about what happened. This may be any object returned by
        //     another funtion of GDT, like TMGDTDataObject.Teller.
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([In][Optional][MarshalAs(UnmanagedType.Struct)] object observer, [In][Optional][MarshalAs(UnmanagedType.Struct)] object action);

        //
        // Summary:
        //     Saves all changes to the database.
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   Typename:
        //     The typename to test.
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In][MarshalAs(UnmanagedType.BStr)] string Typename);

        //
        // Summary:
        //     Returns true if the object is actually a NullReference.
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    //
    // Summary:
    //     The coclass WochenplanClass is the COM class that implements the COM interface
    //     Wochenplan.
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("4A048C8D-0CF7-11D3-96F6-00400564C3EC")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    public class WochenplanClass : IWochenplan, Wochenplan
    {
        //
        // Summary:
        //     Sets the check-out flag. Should be called before an object is started to be changed.
        //
        // Returns:
        //     True if successful, false if the object is already check-out by another client.
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client.
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        //
        // Summary:
        //     Tests whether another actor is referring to the same object.
        //
        // Parameters:
        //   object:
        //     Object of any type inheriting from TMNode to which is compared.
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([In][MarshalAs(UnmanagedType.IDispatch)] object @object);

        //
        // Summary:
        //     Tests if a node has been removed from the database
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client, no matter
        //     which client has checked it out.
        //
        // Remarks:
        //     Be warned, the other clients changes are destroyed without mercy.
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        //
        // Summary:
        //     Constructs a textual DB reference, which may be stored and passed around between
        //     clients.
        //
        // Returns:
        //     A textual reference to the object. The typename is part of the reference.
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        //
        // Summary:
        //     Checks if the object has been inserted into the database prior.
        //
        // Remarks:
        //     If the object has been removed from the database, this method yields to Treu
        //     too, s.a. IsRemoved.
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   DBTypename:
        //     The typename to test. It may contain additional blanks.
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In][MarshalAs(UnmanagedType.BStr)] string DBTypename);

        //
        // Summary:
        //     Updates observers by calling UpdateObserver on every observer.
        //
        // Parameters:
        //   observer:
        //     Optional observer provided, which is notified before any other observer.
        //
        //   action:
        //     An OPTIONAL parameter about what happened. This may be any object returned by
        //     another funtion of GDT, like TMGDTDataObject.Teller.
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([In][Optional][MarshalAs(UnmanagedType.Struct)] object observer, [In][Optional][MarshalAs(UnmanagedType.Struct)] object action);

        //
        // Summary:
        //     Saves all changes to the database.
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   Typename:
        //     The typename to test.
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In][MarshalAs(UnmanagedType.BStr)] string Typename);

        //
        // Summary:
        //     Returns true if the object is actually a NullReference.
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    //
    // Summary:
    //     The coclass ZeilenmakroClass is the COM class that implements the COM interface
    //     Zeilenmakro.
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("57CB4C3D-5573-4166-81BE-660943E78E5D")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ZeilenmakroClass : IZeilenmakro, Zeilenmakro
    {
        //
        // Summary:
        //     Deletes a row.
        //
        // Returns:
        //     True if database state is changed, else False.
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Remove();

        //
        // Summary:
        //     Sets the check-out flag. Should be called before an object is started to be changed.
        //
        // Returns:
        //     True if successful, false if the object is already check-out by another client.
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client.
        [DispId(131077)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        //
        // Summary:
        //     Tests whether another actor is referring to the same object.
        //
        // Parameters:
        //   object:
        //     Object of any type inheriting from TMNode to which is compared.
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([In][MarshalAs(UnmanagedType.IDispatch)] object @object);

        //
        // Summary:
        //     Tests if a node has been removed from the database
        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client, no matter
        //     which client has checked it out.
        //
        // Remarks:
        //     Be warned, the other clients changes are destroyed without mercy.
        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        //
        // Summary:
        //     Constructs a textual DB reference, which may be stored and passed around between
        //     clients.
        //
        // Returns:
        //     A textual reference to the object. The typename is part of the reference.
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        //
        // Summary:
        //     Checks if the object has been inserted into the database prior.
        //
        // Remarks:
        //     If the object has been removed from the database, this method yields to Treu
        //     too, s.a. IsRemoved.
        [DispId(131082)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   DBTypename:
        //     The typename to test. It may contain additional blanks.
        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In][MarshalAs(UnmanagedType.BStr)] string DBTypename);

        //
        // Summary:
        //     Updates observers by calling UpdateObserver on every observer.
        //
        // Parameters:
        //   observer:
        //     Optional observer provided, which is notified before any other observer.
        //
        //   action:
        //     An OPTIONAL parameter about what happened. This may be any object returned by
        //     another funtion of GDT, like TMGDTDataObject.Teller.
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([In][Optional][MarshalAs(UnmanagedType.Struct)] object observer, [In][Optional][MarshalAs(UnmanagedType.Struct)] object action);

        //
        // Summary:
        //     Saves all changes to the database.
        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   Typename:
        //     The typename to test.
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In][MarshalAs(UnmanagedType.BStr)] string Typename);

        //
        // Summary:
        //     Returns true if the object is actually a NullReference.
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    //
    // Summary:
    //     The enum Zeiteinheit_ValueType holds the values of type Zeiteinheit from the type
    //     library DalraRo.
    public enum Zeiteinheit_ValueType
    {
        //
        // Summary:
        //     undefined Zeiteinheit
        Zeiteinheit_undefiniert = 0,
        //
        // Summary:
        //     minutes Zeiteinheit
        Zeiteinheit_minute = 1,
        //
        // Summary:
        //     hours Zeiteinheit
        Zeiteinheit_stunde = 2,
        //
        // Summary:
        //     days Zeiteinheit
        Zeiteinheit_tag = 3,
        //
        // Summary:
        //     weeks Zeiteinheit
        Zeiteinheit_woche = 4,
        //
        // Summary:
        //     months Zeiteinheit
        Zeiteinheit_monat = 5,
        //
        // Summary:
        //     years Zeiteinheit
        Zeiteinheit_jahr = 6,
    }

    //
    // Summary:
    //     The coclass ZeitspanneClass is the COM class that implements the COM interface
    //     Zeitspanne.
    [ComImport]
    [Guid("D0D07BA2-1F57-4434-B02B-27B729865F5A")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ZeitspanneClass : IZeitspanne, Zeitspanne
    {
        //
        // Summary:
        //     Sets this Zeitspanne to invalid.
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetInvalid();

        //
        // Summary:
        //     If this Zeitspanne is valid.
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsValid();

        //
        // Summary:
        //     Sets the check-out flag. Should be called before an object is started to be changed.
        //
        // Returns:
        //     True if successful, false if the object is already check-out by another client.
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client.
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        //
        // Summary:
        //     Tests whether another actor is referring to the same object.
        //
        // Parameters:
        //   object:
        //     Object of any type inheriting from TMNode to which is compared.
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([In][MarshalAs(UnmanagedType.IDispatch)] object @object);

        //
        // Summary:
        //     Tests if a node has been removed from the database
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client, no matter
        //     which client has checked it out.
        //
        // Remarks:
        //     Be warned, the other clients changes are destroyed without mercy.
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        //
        // Summary:
        //     Constructs a textual DB reference, which may be stored and passed around between
        //     clients.
        //
        // Returns:
        //     A textual reference to the object. The typename is part of the reference.
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        //
        // Summary:
        //     Checks if the object has been inserted into the database prior.
        //
        // Remarks:
        //     If the object has been removed from the database, this method yields to Treu
        //     too, s.a. IsRemoved.
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   DBTypename:
        //     The typename to test. It may contain additional blanks.
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In][MarshalAs(UnmanagedType.BStr)] string DBTypename);

        //
        // Summary:
        //     Updates observers by calling UpdateObserver on every observer.
        //
        // Parameters:
        //   observer:
        //     Optional observer provided, which is notified before any other observer.
        //
        //   action:
        //     An OPTIONAL parameter about what happened. This may be any object returned by
        //     another funtion of GDT, like TMGDTDataObject.Teller.
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([In][Optional][MarshalAs(UnmanagedType.Struct)] object observer, [In][Optional][MarshalAs(UnmanagedType.Struct)] object action);

        //
        // Summary:
        //     Saves all changes to the database.
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   Typename:
        //     The typename to test.
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In][MarshalAs(UnmanagedType.BStr)] string Typename);

        //
        // Summary:
        //     Returns true if the object is actually a NullReference.
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

    //
    // Summary:
    //     The coclass ZiffernblockClass is the COM class that implements the COM interface
    //     Ziffernblock.
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("DE74AEF4-0F1D-11D2-94C7-0040055DBCBC")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    public class ZiffernblockClass : IZiffernblock, Ziffernblock
    {
        //
        // Summary:
        //     Aggregate of all positions assigned to this class.
        //
        // Remarks:
        //     Returned amount is EXCLUSIVE of any discounts set in this class.
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern TMScript.TMMoney Betrag();

        //
        // Summary:
        //     Summarizes all positions independently of their state.
        //
        // Remarks:
        //     Returned amount is INCLUSIVE of any discounts set in the positions.
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern TMScript.TMMoney BetragMitAbzug();

        //
        // Summary:
        //     Total of all transactions on this class level, minus the discount on this class
        //     level.
        //
        // Remarks:
        //     Summarizes transaction regardless of their state. Returned amount is EXCLUSIVE
        //     of any discounts set in the positions, but INCLUSIVE of any discounts set on
        //     this class.
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern TMScript.TMMoney Gesamt();

        //
        // Summary:
        //     Total of all transactions on this class level, inclusive the discount on this
        //     class level.
        //
        // Remarks:
        //     Summarizes positions regardless of their state. Returned amount is INCLUSIVE of
        //     any discounts set in the positions and INCLUSIVE of any discounts set on this
        //     class.
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern TMScript.TMMoney GesamtMitAbzug();

        //
        // Summary:
        //     Includes the tax accrued on the total amount of this class level.
        //
        // Remarks:
        //     Note that the Mehrwertsteuer can be assigned to an indiviual position. This method
        //     returns the total amount of tax for all positions, assigned to this class level.
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Mehrwertsteuer();

        //
        // Summary:
        //     The Mehrwertsteuer rate.
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern float Mehrwertsteuersatz();

        //
        // Summary:
        //     Sets the check-out flag. Should be called before an object is started to be changed.
        //
        // Returns:
        //     True if successful, false if the object is already check-out by another client.
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client.
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        //
        // Summary:
        //     Tests whether another actor is referring to the same object.
        //
        // Parameters:
        //   object:
        //     Object of any type inheriting from TMNode to which is compared.
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([In][MarshalAs(UnmanagedType.IDispatch)] object @object);

        //
        // Summary:
        //     Tests if a node has been removed from the database
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        //
        // Summary:
        //     Clears the check-out flag, if the object was check-out by the client, no matter
        //     which client has checked it out.
        //
        // Remarks:
        //     Be warned, the other clients changes are destroyed without mercy.
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        //
        // Summary:
        //     Constructs a textual DB reference, which may be stored and passed around between
        //     clients.
        //
        // Returns:
        //     A textual reference to the object. The typename is part of the reference.
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        //
        // Summary:
        //     Checks if the object has been inserted into the database prior.
        //
        // Remarks:
        //     If the object has been removed from the database, this method yields to Treu
        //     too, s.a. IsRemoved.
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   DBTypename:
        //     The typename to test. It may contain additional blanks.
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In][MarshalAs(UnmanagedType.BStr)] string DBTypename);

        //
        // Summary:
        //     Updates observers by calling UpdateObserver on every observer.
        //
        // Parameters:
        //   observer:
        //     Optional observer provided, which is notified before any other observer.
        //
        //   action:
        //     An OPTIONAL parameter about what happened. This may be any object returned by
        //     another funtion of GDT, like TMGDTDataObject.Teller.
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([In][Optional][MarshalAs(UnmanagedType.Struct)] object observer, [In][Optional][MarshalAs(UnmanagedType.Struct)] object action);

        //
        // Summary:
        //     Saves all changes to the database.
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        //
        // Summary:
        //     Checks if the object is derived from a type.
        //
        // Parameters:
        //   Typename:
        //     The typename to test.
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In][MarshalAs(UnmanagedType.BStr)] string Typename);

        //
        // Summary:
        //     Returns true if the object is actually a NullReference.
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
