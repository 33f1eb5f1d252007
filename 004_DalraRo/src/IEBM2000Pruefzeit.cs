/*
 * Gives managed code a dispatch-only view of a COM object: each call is turned by the CLR into
 * IDispatch::Invoke with the member's DispId, and arguments are converted to VARIANTs. The DispIds
 * repeat those of the sibling interfaces, so the same numbers reach a different server object
 * depending on which interface the wrapper is cast to.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the IID requested when a wrapper is cast to this interface, so it must match the
    /// IID the server registers.
    /// </summary>
    [ComImport()]
    [Guid("E47E871A-D7C9-4CCB-96BA-290B28B2F1EE")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Pruefzeit
    {
        
        [DispId(0x10004)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispId(0x10005)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        [DispId(0x10006)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(0x10007)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [DispId(0x10008)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        /// <summary>
        /// The returned BSTR is copied into a managed string and the unmanaged one is freed by the
        /// marshaler.
        /// </summary>
        [DispId(0x10009)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(0x1000a)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        /// <summary>
        /// The name is marshaled as a BSTR, and a null C# string is passed as a null BSTR.
        /// </summary>
        [DispId(0x1000b)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(0x1000c)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(0x1000d)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        [DispId(0x20002)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(0x20003)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
