/*
 * Lets managed code create and call the SchwangerschaftClass COM coclass; every member is an
 * extern stub the CLR forwards to the COM object registered under the GUID below. The members with
 * DispIds 10 to 21 are this class's own. Most return DateTime values. GetSchwangerschaftswoche and
 * GetSchwangerschaftstage turn a given date into a short count, and GetAktuellerStand returns two
 * values through ref parameters. AllesAufNull and AlsBeendetAnzusehen act on the record as a
 * whole. The rest repeat ScheinDatenClass's members with the same DispIds, and managed code keeps
 * no state between calls.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("B9218566-B989-11D1-945C-0040055DBCBC")]
    public class SchwangerschaftClass : ISchwangerschaft, Schwangerschaft
    {
        /// <summary>
        /// DateTime results are marshalled as OLE Automation DATE values, the default for DateTime
        /// in COM interop. The four getters above take no argument, so each result depends only on
        /// the state of the COM object.
        /// </summary>
        [DispId(10)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern DateTime ErrechneterGeburtstermin();

        [DispId(11)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern DateTime ErrechneterKonzeptionstermin();

        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(12)]
        public virtual extern DateTime GetKonzeptionstermin();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(13)]
        public virtual extern DateTime GetGeburtstermin();

        /// <summary>
        /// woche and tage are VARIANTs passed by reference, so the COM side can replace both in one
        /// call. The caller reads them afterwards as object and must cast them itself, because the
        /// signature fixes no element type.
        /// </summary>
        [DispId(14)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetAktuellerStand(
            DateTime Datum,
            [MarshalAs(UnmanagedType.Struct)] ref object woche,
            [MarshalAs(UnmanagedType.Struct)] ref object tage);

        /// <summary>
        /// The count comes back as a 16-bit short, unlike GetAktuellerStand, which hands its
        /// results back as VARIANTs. Datum travels as a DATE, like the returned dates above.
        /// </summary>
        [DispId(15)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern short GetSchwangerschaftswoche(DateTime Datum);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern DateTime GetMutterschutzBeginn();

        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern DateTime GetMutterschutzEnde();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(18)]
        public virtual extern DateTime GetMuster3Ab();

        /// <summary>
        /// Like GetSchwangerschaftswoche, this takes a reference date and returns a short. Callers
        /// doing wider arithmetic on the result should widen it to int first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(19)]
        [PreserveSig]
        public virtual extern short GetSchwangerschaftstage(DateTime Datum);

        /// <summary>
        /// Takes nothing and returns nothing. Whatever it changes lives in the COM object, so its
        /// effect shows only through later calls on the same instance.
        /// </summary>
        [DispId(20)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AllesAufNull();

        /// <summary>
        /// The answer depends on the bezugsDatum passed in, so calls with different dates can
        /// disagree for the same object.
        /// </summary>
        [DispId(21)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool AlsBeendetAnzusehen(DateTime bezugsDatum);

        /// <summary>
        /// From here down, the members and their DispIds (65540 to 65549, then 131074 and 131075)
        /// match ScheinDatenClass one for one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(65540)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(65541)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is handed over through its IDispatch interface, as in
        /// ScheinDatenClass.IsSame.
        /// </summary>
        [DispId(65542)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(65543)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();

        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();

        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65545)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern string RefAsString();

        [DispId(65546)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();

        [DispId(65547)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// A C# caller that omits an Optional object argument passes Type.Missing, which reaches
        /// COM as a VARIANT marking the parameter as not supplied.
        /// </summary>
        [PreserveSig]
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers(
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object observer,
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object action);

        [PreserveSig]
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();

        [DispId(131074)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig]
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
