/*
 * Describes a COM object that managed code reaches only through IDispatch: the CLR supplies every
 * member and routes each call by its DispId, so only the DispIds, parameter types and marshaling
 * attributes matter to the server. The member set and DispIds are identical to IEBM2000Pruefzeit;
 * only the Guid tells them apart when a wrapper is cast.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// This Guid is the IID asked for on a cast to this interface, so it must match the server's
    /// registration.
    /// </summary>
    [ComImport()]
    [Guid("C7371790-302E-45C5-B325-B84ACAE4CEC4")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Zeitbedarf
    {
        
        [DispId(0x10004)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispId(0x10005)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        /// <summary>
        /// The argument is passed as an IDispatch pointer, and the @ prefix only lets the keyword
        /// object be the parameter name.
        /// </summary>
        [DispId(0x10006)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(0x10007)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [DispId(0x10008)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        [DispId(0x10009)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(0x1000a)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [DispId(0x1000b)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both arguments are marshaled as VARIANTs and are optional, so callers may leave them
        /// out.
        /// </summary>
        [DispId(0x1000c)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(0x1000d)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        [DispId(0x20002)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// This is answered by the server object. It cannot stand in for a null check on the C#
        /// reference, because calling any member through a null reference throws before reaching
        /// COM.
        /// </summary>
        [DispId(0x20003)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
