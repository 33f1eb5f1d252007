/*
 * Lets managed code call an unmanaged COM object late-bound through IDispatch. The CLR gives these
 * members no managed body: each call becomes an IDispatch::Invoke selected by its DispId, and
 * arguments and results are converted to and from VARIANTs. Because of this, member order and
 * names here do not affect which server member runs, but every DispId must match the one the
 * server exposes.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport together with this Guid makes a cast of a COM wrapper to this interface ask the
    /// object for exactly this IID. If the object does not answer to it, the cast throws
    /// InvalidCastException.
    /// </summary>
    [ComImport()]
    [Guid("AA6FAD55-5462-4E97-85AA-997A4FCFD95F")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Ersetzung
    {
        
        [DispId(0x10004)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispId(0x10005)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so it must be a COM object or a
        /// COM-visible managed object. The @ prefix only lets the keyword object serve as the
        /// parameter name.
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
