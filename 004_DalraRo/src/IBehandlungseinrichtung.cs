/*
 * Declares a dispatch-only COM interface whose members put a TMObject onto a WaZiLi, take one off
 * it, or test where the TMObject currently is, alongside the common check-out, identity,
 * persistence, type and observer members. Every call goes through IDispatch using the DispId on
 * the member. The TMObject and Termin arguments are passed as interface pointers to the COM
 * object, and that object produces each bool result.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;
 
namespace DalraRo
{
    /// <summary>
    /// With a dispatch-only interface, member order does not matter, but the Guid and DispIds must
    /// match the COM object. Here the specific members use DispIds 2 to 7.
    /// </summary>
    [ComImport]
    [Guid("03B4DFA3-FFDF-11D3-9802-00400564C3EC")]
    [InterfaceType(2)]
    [TypeLibType(4096)]
    public interface IBehandlungseinrichtung
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        bool BehandlungMoeglich();

        /// <summary>
        /// This member and the next one both take a TMObject and report a bool result, but they use
        /// different DispIds. Swapping their DispIds would silently call the other operation on the
        /// COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        bool RemoveBehandeltenOrBfVonWaZiLi([MarshalAs(UnmanagedType.Interface)] TMObject patOrBf);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        bool RemovePatOrBfVonWaZiLi([MarshalAs(UnmanagedType.Interface)] TMObject patOrBf);

        /// <summary>
        /// Bemerkung is sent as a BSTR. Termin is optional, and when it is left out in C#, a null
        /// interface reference is passed in its place.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        bool SetzePatOrBfAufWaZiLi([MarshalAs(UnmanagedType.Interface)] TMObject patOrBf, [MarshalAs(UnmanagedType.BStr)] string Bemerkung, [MarshalAs(UnmanagedType.Interface)] [Optional] Termin Termin);

        /// <summary>
        /// This query and the next one take the same TMObject argument as the members that set and
        /// remove entries. Their bool answers therefore depend on which of those calls came first.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        bool WartetHier([MarshalAs(UnmanagedType.Interface)] TMObject patOrBf);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        bool WirdHierBehandelt([MarshalAs(UnmanagedType.Interface)] TMObject patOrBf);

        /// <summary>
        /// From here on, the shared members use the 65540 range, which matches IBehandlungsfall but
        /// not IBankdaten or IBehandlungsZusatzdaten.
        /// </summary>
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
        void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        bool IsNull();
    }
}
