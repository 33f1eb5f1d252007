/*
 * Declares a late-bound COM interface whose member bodies live in the external server. The runtime
 * forwards each call through IDispatch::Invoke with the member's DispId and converts arguments and
 * results to and from VARIANTs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// The Guid is the interface id requested when a COM reference is cast to this type.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("D29E74DD-EB0D-43BF-8673-16A7864678DA")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IZeitspanne
    {
        /// <summary>
        /// SetInvalid and IsValid use DispIds 3 and 4. The remaining members reuse the ids of
        /// IWochenplan and IZiffernblock, so when casting, only the Guid tells these interfaces
        /// apart.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetInvalid();
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsValid();
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        void CheckIn();
        /// <summary>
        /// The argument is marshaled as an IDispatch pointer rather than as a VARIANT.
        /// </summary>
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        bool IsRemoved();
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        /// <summary>
        /// The type names given to HasDBType and HasType cross to the server as BSTRs.
        /// </summary>
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Either VARIANT argument may be left out by C# callers because both carry Optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        void SaveChanges();
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
