/*
 * Declares a dispatch-only COM interface for an external server object. Each member call is sent
 * through IDispatch::Invoke with its DispId, and the runtime supplies the bodies.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// The Guid is the interface id queried when a COM reference is cast to this type.
    /// </summary>
    [Guid("421CB913-2FB6-11D4-9831-00400564C3EC")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IZiffernkettenmakro
    {
        /// <summary>
        /// CheckMakroSyntax takes its input as a BSTR and returns the server's bool. Nothing on the
        /// managed side inspects the string first.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckMakroSyntax([MarshalAs(UnmanagedType.BStr)] string makroStr);
        /// <summary>
        /// These ids match those of the same-named members in IZeilenmakro, not IWochenplan. Each
        /// interface's ids must therefore come from its own type library entry.
        /// </summary>
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        void CheckIn();
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131080)]
        void UndoCheckOut();
        /// <summary>
        /// The marshaler converts the returned BSTR into a managed string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131081)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        bool IsPersistent();
        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131084)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131085)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull use ids 196610 and 196611. A mismatched id would call a different
        /// server member or fail at call time.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        bool IsNull();
    }
}
