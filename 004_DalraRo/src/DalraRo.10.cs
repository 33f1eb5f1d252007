/*
 * Declares managed wrappers for two COM coclasses, so C# code can create and call objects that
 * live in a registered COM server. Each class is marked ComImport with a class GUID. The runtime
 * creates the COM object from that GUID and forwards every extern call to it. Strings are
 * marshaled as BSTR, objects as IDispatch or VARIANT, and returned objects as interface pointers.
 * Both classes declare the same shared members, CheckOut through IsNull, but with different
 * dispatch IDs, so the IDs belong to each class and cannot be copied between them.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{

    /// <summary>
    /// The GUID is the COM class identifier used when an instance is created.
    /// ClassInterfaceType.None means no class interface is generated, so callers reach the members
    /// through IPraxisstempel and Praxisstempel.
    /// </summary>
    [ComImport]
    [Guid("22111014-6417-11D2-962F-00400564C3EC")]
    [TypeLibType((short)2)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PraxisstempelClass : IPraxisstempel, Praxisstempel
    {
        /// <summary>
        /// The separator is converted to a BSTR on the way in, and the BSTR result is converted
        /// back into a managed string. DispId 2 is the id used when the object is called through
        /// IDispatch.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern string AsString([MarshalAs(UnmanagedType.BStr)] string separator);

        /// <summary>
        /// The extern members have no managed body. InternalCall lets the runtime route each call
        /// to the wrapped COM object. The DispId must match the server's type library, or
        /// late-bound calls reach the wrong member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(65540)]
        public virtual extern bool CheckOut();

        [DispId(65541)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The other object is passed to the server as an IDispatch pointer, and the server
        /// performs the comparison.
        /// </summary>
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsRemoved();

        [DispId(65544)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void UndoCheckOut();

        [DispId(65545)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Callers may omit both arguments. When given, each is marshaled as a VARIANT, so any
        /// value that the runtime can convert to a VARIANT can be passed.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void UpdateAllObservers(
          [MarshalAs(UnmanagedType.Struct), Optional] object observer,
          [MarshalAs(UnmanagedType.Struct), Optional] object action);

        [DispId(65549)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// HasType sits in a different DispId range from the members above it, so renumbering it to
        /// continue their sequence would break late-bound calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Wraps a second coclass in the same way, under its own GUID. It adds its own members and
    /// repeats the shared members with DispIds that differ from those of PraxisstempelClass.
    /// </summary>
    [ComImport]
    [Guid("AF802095-809B-11D3-976E-00400564C3EC")]
    [TypeLibType((short)2)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PrivatBGBehandlungsfallClass : IPrivatBGBehandlungsfall, PrivatBGBehandlungsfall
    {
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(6)]
        public virtual extern bool IsStationaer();

        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void Stationaer(bool stationaerFlag);

        /// <summary>
        /// Karteikarte and Patient return COM interface pointers, which the runtime wraps as
        /// references to objects that stay in the server.
        /// </summary>
        [DispId(65560)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Karteikarte Karteikarte();

        [DispId(65561)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Patient Patient();

        [DispId(65562)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsAbgeschlossen();

        /// <summary>
        /// The diagnosis is passed as an interface pointer. The optional date is marshaled with the
        /// default DateTime conversion to a COM DATE.
        /// </summary>
        [DispId(65563)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool insertAbrechnungsdiagnose(
          [MarshalAs(UnmanagedType.Interface)] diagnose diagnose,
          [Optional] DateTime gestellungsdatum);

        [DispId(65564)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void clearZuBenachrichtigendeAerzte();

        /// <summary>
        /// Both insertZuBenachrichtigenderArzt and removeZuBenachrichtigenderArzt pass the doctor
        /// as a praxisarzt interface pointer and return the server's bool result.
        /// </summary>
        [DispId(65565)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool insertZuBenachrichtigenderArzt(
          [MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);

        [DispId(65566)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool removeZuBenachrichtigenderArzt(
          [MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);

        [DispId(65567)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsDefault();

        /// <summary>
        /// SpecialName together with the get_ prefix marks this as the getter of a parameterized
        /// COM property. C# callers invoke it as the method get_Dauerdiagnosenzeilen, passing both
        /// flags and an optional BSTR reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [SpecialName]
        [DispId(65570)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_Dauerdiagnosenzeilen(
          bool filteredByAnstattSelect,
          bool nurAmtliche,
          [Optional][MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);

        /// <summary>
        /// Has the same shape as get_Dauerdiagnosenzeilen but its own DispId. The arguments are
        /// positional, so swapping the two bools still compiles but changes what the server is
        /// asked for.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(65571)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_AbrechnUndDauerdiagnosenzeilen(
          bool filteredByAnstattSelect,
          bool nurAmtliche,
          [Optional][MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);

        /// <summary>
        /// maxAnzahl is a 16-bit short. It may be omitted, and C# then passes the type's default
        /// value, 0.
        /// </summary>
        [DispId(65568)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlAbrechnungsdiagnosen([Optional] short maxAnzahl);

        /// <summary>
        /// Either date bound may be left out. The rows come back as a DBList interface pointer from
        /// the server.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(65572)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_Abrechnungszeilen(
          [Optional] DateTime gueltigAb,
          [Optional] DateTime gueltigBis);

        /// <summary>
        /// The shared members repeat from here, each bound to this class's own DispId rather than
        /// to the id used in PraxisstempelClass.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131076)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131077)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131078)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(131079)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsRemoved();

        [DispId(131080)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131083)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Like the matching member above, both arguments are optional VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131084)]
        public virtual extern void UpdateAllObservers(
          [MarshalAs(UnmanagedType.Struct), Optional] object observer,
          [MarshalAs(UnmanagedType.Struct), Optional] object action);

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(131085)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        /// <summary>
        /// Like HasType, IsNull uses a higher DispId range than the shared members before it.
        /// </summary>
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsNull();
    }
}
