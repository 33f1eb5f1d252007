/*
 * Declares a dispatch-only COM interface for an object that returns its Karteikarte and Patient
 * and exposes DBList views of diagnosis and Abrechnung lines. It also adds diagnoses, maintains a
 * list of praxisarzt entries, and carries the common check-out, identity, persistence, type and
 * observer members. Every call is resolved through IDispatch by DispId, and System is needed only
 * for the DateTime parameters. The COM object builds each returned list and decides how the filter
 * arguments narrow it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
 
namespace DalraRo
{
    [ComImport]
    [Guid("213BF610-BD7B-11D1-9462-0040055DBCBC")]
    [TypeLibType(4096)]
    [InterfaceType(2)]
    public interface IBehandlungsfall
    {
        /// <summary>
        /// The result is marshalled as an interface pointer, so the caller holds a live reference
        /// to the COM object's Karteikarte rather than a copy of its data.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(24)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Karteikarte Karteikarte();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(25)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Patient Patient();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(26)]
        bool IsAbgeschlossen();

        /// <summary>
        /// When gestellungsdatum is left out in C#, default(DateTime) is passed. The COM object
        /// then receives an actual date value and cannot distinguish it from an explicit one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(27)]
        bool insertAbrechnungsdiagnose([MarshalAs(UnmanagedType.Interface)] diagnose diagnose, [Optional] DateTime gestellungsdatum);

        /// <summary>
        /// This is an indexed property getter. The two bools and the optional dauerdiagnosenbezug
        /// are passed through unchanged, and leaving out the string sends a null BSTR.
        /// </summary>
        [SpecialName]
        [DispId(34)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional] [MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);

        /// <summary>
        /// This getter takes the same parameters as Dauerdiagnosenzeilen, but DispId 35 makes the
        /// COM object return its combined list instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(35)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [SpecialName]
        DBList get_AbrechnUndDauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional] [MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();

        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        bool IsNull();

        /// <summary>
        /// When maxAnzahl is left out, 0 is passed. The COM object alone decides whether 0 means no
        /// limit or no rows.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(32)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlAbrechnungsdiagnosen([Optional] short maxAnzahl);

        /// <summary>
        /// Both dates are optional, and each one left out arrives as default(DateTime) rather than
        /// as an absent argument. The COM object therefore sees a concrete date range on every
        /// call.
        /// </summary>
        [SpecialName]
        [DispId(36)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList get_Abrechnungszeilen([Optional] DateTime gueltigAb, [Optional] DateTime gueltigBis);

        /// <summary>
        /// The members from here on carry DispIds 28 to 31 out of numeric order. Dispatch binds by
        /// number, so this order is harmless, but the numbers themselves must not change.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(28)]
        void clearZuBenachrichtigendeAerzte();

        /// <summary>
        /// The insert, remove and clear calls all act on the same praxisarzt collection inside the
        /// COM object. For example, insert followed by clear leaves that collection empty.
        /// </summary>
        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);

        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsDefault();

        /// <summary>
        /// The praxisarzt is passed as an interface pointer. Whether removal matches by identity or
        /// by content is decided by the COM object, which reports the outcome as a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(30)]
        bool removeZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
    }
}
