/*
 * Declares a late-bound COM interface whose first six members return values computed in the
 * external server. Four of them come back as TMMoney interfaces from TMScript, one as an untyped
 * IDispatch object and one as a float. The remaining members follow the same names and DispIds as
 * IWochenplan. Each call is dispatched through IDispatch::Invoke by DispId, so the ids, not the
 * member order, must match the server.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
    /// <summary>
    /// A cast from a COM reference to this type succeeds only if the object answers a query for
    /// this Guid.
    /// </summary>
    [Guid("DE74AEF2-0F1D-11D2-94C7-0040055DBCBC")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IZiffernblock
    {
        /// <summary>
        /// Betrag, BetragMitAbzug, Gesamt and GesamtMitAbzug each return a COM interface pointer
        /// that the runtime wraps as TMMoney, a type declared in TMScript.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(4)]
        TMMoney Betrag();
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMMoney BetragMitAbzug();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        TMMoney Gesamt();
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMMoney GesamtMitAbzug();
        /// <summary>
        /// The result is marshaled as a bare IDispatch, so callers get an object with no
        /// compile-time interface. They must use late binding or cast it themselves.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IDispatch)]
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        object Mehrwertsteuer();
        /// <summary>
        /// The rate comes back as a single-precision float, so most decimal fractions cannot be
        /// held exactly.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        float Mehrwertsteuersatz();
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        void UndoCheckOut();
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// observer and action are VARIANTs marked Optional, so C# callers may omit either.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
