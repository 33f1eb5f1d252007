/*
 * Declares managed wrapper classes for five COM classes, each bound to a fixed CLSID, so managed
 * code can create the COM objects with new and call into the COM server. No member has a managed
 * body: each is an extern stub that the runtime routes to the COM object, with strings crossing as
 * BSTR, the IsSame argument as an IDispatch pointer and the optional UpdateAllObservers arguments
 * as VARIANTs. The same twelve members, from CheckOut through IsNull, appear in every class with
 * identical dispatch ids. EBM2000BedingungClass is the factory here: its InsertNew methods return
 * objects typed by the interfaces that the first two classes implement.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System;
using TMScript;
using Scripting;

namespace DalraRo
{
  /// <summary>
  /// The Guid is the CLSID that new uses to create the COM object, and TypeLibType value 2 is the
  /// FCanCreate flag that marks the class as creatable. ClassInterfaceType.None means no class
  /// interface is generated, so callers reach the object through IEBM2000Altersbedingung or
  /// EBM2000Altersbedingung. The class holds only the twelve shared members and adds nothing of its
  /// own.
  /// </summary>
  [ComImport]
  [Guid("EF0F07AA-690A-4159-815B-BBF8A6031722")]
  [TypeLibType(2)]
  [ClassInterface(ClassInterfaceType.None)]
  public class EBM2000AltersbedingungClass : IEBM2000Altersbedingung, EBM2000Altersbedingung
  {
    /// <summary>
    /// The bool comes straight back from the COM server, and what a true or false result means is
    /// decided there. Dispatch id 65540 is shared with every other class in this namespace.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65540)]
    public virtual extern bool CheckOut();

    /// <summary>
    /// Returns nothing, so any outcome the server reports can only show up as an exception or in
    /// later calls such as IsRemoved or IsPersistent.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65541)]
    public virtual extern void CheckIn();

    /// <summary>
    /// The argument is marshaled as an IDispatch pointer, so the server compares it through its COM
    /// dispatch interface rather than as a managed reference. The @ prefix is needed only because
    /// object is a C# keyword.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65542)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65543)]
    public virtual extern bool IsRemoved();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65544)]
    public virtual extern void UndoCheckOut();

    /// <summary>
    /// The server returns a BSTR, which the marshaler turns into a managed string and then frees,
    /// so the caller owns only the managed copy.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65545)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string RefAsString();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65546)]
    public virtual extern bool IsPersistent();

    /// <summary>
    /// A null managed string reaches the server as a null BSTR; how the server treats that is up to
    /// the server.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65547)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

    /// <summary>
    /// Both parameters are Optional and marshaled as VARIANT. A C# caller may omit either one, in
    /// which case Type.Missing is sent and arrives as a parameter-not-found VARIANT rather than an
    /// empty one.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65548)]
    public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65549)]
    public virtual extern void SaveChanges();

    /// <summary>
    /// HasType and IsNull use ids 131074 and 131075, outside the 65540 to 65549 block. Late-bound
    /// callers depend on these exact numbers, so changing them breaks those calls.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131074)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131075)]
    public virtual extern bool IsNull();
  }

  /// <summary>
  /// Same creation and interface rules as EBM2000AltersbedingungClass, with three members on
  /// dispatch ids 5 to 7 that manage a list of string entries ahead of the twelve shared members.
  /// </summary>
  [ComImport]
  [TypeLibType(2)]
  [Guid("DFE72A33-6389-4BD5-8929-CC9DA0CB0FF9")]
  [ClassInterface(ClassInterfaceType.None)]
  public class EBM2000AnzahlbedingungClass : IEBM2000Anzahlbedingung, EBM2000Anzahlbedingung
  {
    /// <summary>
    /// Empties the server-side list that InsertAussetzungsgrund fills and RemoveAussetzungsgrund
    /// shrinks.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(5)]
    public virtual extern void ClearAussetzungsgruende();

    /// <summary>
    /// The entry goes to the server as an input-only BSTR. The bool result comes from the server,
    /// so the rule for duplicates or rejected values is decided there.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(6)]
    public virtual extern bool InsertAussetzungsgrund([MarshalAs(UnmanagedType.BStr), In] string aussetzungsgrund);

    /// <summary>
    /// Takes the same string form as InsertAussetzungsgrund. The server decides what a false result
    /// means.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(7)]
    public virtual extern bool RemoveAussetzungsgrund([MarshalAs(UnmanagedType.BStr), In] string aussetzungsgrund);

    /// <summary>
    /// This block of twelve shared members matches EBM2000AltersbedingungClass id for id.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65540)]
    public virtual extern bool CheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65541)]
    public virtual extern void CheckIn();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65542)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65543)]
    public virtual extern bool IsRemoved();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65544)]
    public virtual extern void UndoCheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65545)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string RefAsString();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65546)]
    public virtual extern bool IsPersistent();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65547)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65548)]
    public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65549)]
    public virtual extern void SaveChanges();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131074)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131075)]
    public virtual extern bool IsNull();
  }

  /// <summary>
  /// A creatable COM class with its own CLSID that adds IsValid and AsString, on dispatch ids 3 and
  /// 4, to the twelve shared members.
  /// </summary>
  [ComImport]
  [Guid("1241890B-37E3-4C30-AB1B-96CDA9A1B897")]
  [ClassInterface(ClassInterfaceType.None)]
  [TypeLibType(2)]
  public class EBM2000ArztgruppeClass : IEBM2000Arztgruppe, EBM2000Arztgruppe
  {
    /// <summary>
    /// The validity check runs in the COM server, so the result reflects the server's state at the
    /// moment of the call.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(3)]
    public virtual extern bool IsValid();

    /// <summary>
    /// Both arguments are input-only. The separator string crosses as a BSTR, and the bool is
    /// passed through unchanged to the server, which builds the returned BSTR from them.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(4)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string AsString([MarshalAs(UnmanagedType.BStr), In] string trennzeichen, [In] bool gruppeZuerst);

    /// <summary>
    /// Shared members follow with the same ids as in the other classes.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65540)]
    public virtual extern bool CheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65541)]
    public virtual extern void CheckIn();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65542)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65543)]
    public virtual extern bool IsRemoved();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65544)]
    public virtual extern void UndoCheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65545)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string RefAsString();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65546)]
    public virtual extern bool IsPersistent();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65547)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65548)]
    public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65549)]
    public virtual extern void SaveChanges();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131074)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131075)]
    public virtual extern bool IsNull();
  }

  /// <summary>
  /// The attribute order differs from the other classes, but the effect is the same: a creatable
  /// COM class with its own CLSID. It carries only the twelve shared members.
  /// </summary>
  [TypeLibType(2)]
  [ClassInterface(ClassInterfaceType.None)]
  [Guid("15FF4CB1-087C-4FE1-9B58-CB9121DAD4D2")]
  [ComImport]
  public class EBM2000AusschlussClass : IEBM2000Ausschluss, EBM2000Ausschluss
  {
    /// <summary>
    /// This block matches the shared members of every other class, so code that handles them
    /// late-bound works unchanged here.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65540)]
    public virtual extern bool CheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65541)]
    public virtual extern void CheckIn();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65542)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65543)]
    public virtual extern bool IsRemoved();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65544)]
    public virtual extern void UndoCheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65545)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string RefAsString();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65546)]
    public virtual extern bool IsPersistent();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65547)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65548)]
    public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65549)]
    public virtual extern void SaveChanges();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131074)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);

    /// <summary>
    /// The last shared member of this class, on the same id 131075 used everywhere in this
    /// namespace.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131075)]
    public virtual extern bool IsNull();
  }

  /// <summary>
  /// The richest class in this namespace. Beyond the shared members, it manages several server-side
  /// lists (Scheinuntergruppe entries, required Zusatz entries, Arztgruppe pairs, Altersbedingung
  /// and Anzahlbedingung entries) on dispatch ids 18 to 30.
  /// </summary>
  [TypeLibType(2)]
  [Guid("62A9F1A6-BBC8-49C1-8E61-6D5F5512B9ED")]
  [ClassInterface(ClassInterfaceType.None)]
  [ComImport]
  public class EBM2000BedingungClass : IEBM2000Bedingung, EBM2000Bedingung
  {
    /// <summary>
    /// Clears the list that InsertScheinuntergruppe fills and that get_scheinuntergruppe and
    /// ContainsScheinuntergruppe read.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(18)]
    public virtual extern void ClearScheinuntergruppenliste();

    /// <summary>
    /// The entry is passed as a string, while ContainsScheinuntergruppe takes a short, so the two
    /// calls use different argument types for the same list.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(19)]
    public virtual extern bool InsertScheinuntergruppe([MarshalAs(UnmanagedType.BStr), In] string scheinuntergruppe);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(20)]
    public virtual extern void ClearErforderlicheZusaetze();

    /// <summary>
    /// Fills the list that ClearErforderlicheZusaetze empties. The bool result is the server's
    /// verdict on the insert.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(21)]
    public virtual extern bool InsertErforderlicherZusatz([MarshalAs(UnmanagedType.BStr), In] string gnrZusatz);

    /// <summary>
    /// SpecialName marks this as the getter of an indexed property with dispatch id 30. Because the
    /// index is a 16-bit short, only values from -32768 to 32767 can be passed. Which index base is
    /// valid is decided by the server.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [SpecialName]
    [DispId(30)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string get_scheinuntergruppe([In] short index);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(22)]
    public virtual extern void ClearArztgruppenliste();

    /// <summary>
    /// Each entry is a pair of BSTRs, both input-only, and the server decides whether the pair is
    /// accepted.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(23)]
    public virtual extern bool InsertArztgruppe([MarshalAs(UnmanagedType.BStr), In] string Fachgruppe, [MarshalAs(UnmanagedType.BStr), In] string versorgungsbereich);

    /// <summary>
    /// Clears only the Altersbedingung entries. The Anzahlbedingung list has its own clear call on
    /// id 25.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(24)]
    public virtual extern void ClearAltersbedingungliste();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(25)]
    public virtual extern void ClearAnzahlbedingungliste();

    /// <summary>
    /// UnmanagedType.Interface means the server hands back an interface pointer, which the runtime
    /// wraps and returns typed as EBM2000Altersbedingung. The new entry is reached only through
    /// that returned object.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(26)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern EBM2000Altersbedingung InsertNewAltersbedingung();

    /// <summary>
    /// Works the same way as InsertNewAltersbedingung but for the Anzahlbedingung list, returning
    /// an object typed as EBM2000Anzahlbedingung.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(27)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern EBM2000Anzahlbedingung InsertNewAnzahlbedingung();

    /// <summary>
    /// Takes a 16-bit short, so a value held as an int must fit into -32768 to 32767 before the
    /// call.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(28)]
    public virtual extern bool ContainsScheinuntergruppe([In] short sug);

    /// <summary>
    /// The shared members start here with the same dispatch ids as in the other four classes.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65540)]
    public virtual extern bool CheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65541)]
    public virtual extern void CheckIn();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65542)]
    public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65543)]
    public virtual extern bool IsRemoved();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65544)]
    public virtual extern void UndoCheckOut();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65545)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string RefAsString();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65546)]
    public virtual extern bool IsPersistent();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65547)]
    public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

    /// <summary>
    /// Behaves as in the other classes: either VARIANT argument may be omitted.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65548)]
    public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(65549)]
    public virtual extern void SaveChanges();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131074)]
    public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);

    /// <summary>
    /// The last shared member of the last class, on dispatch id 131075. Its result comes from the
    /// COM server.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
    [DispId(131075)]
    public virtual extern bool IsNull();
  }
}
