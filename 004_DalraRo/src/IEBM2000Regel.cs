/*
 * Exposes a dispatch-only COM interface whose calls the CLR turns into IDispatch::Invoke by
 * DispId, converting arguments and results through VARIANTs. Besides the members it shares with
 * the sibling interfaces at the same DispIds, it has four members at DispIds 7 to 10. These come
 * as two pairs, one Clear method and one InsertNew method each, and the InsertNew methods return
 * COM objects as typed wrappers rather than plain values.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The CLR uses this Guid as the IID when a wrapper is cast to this interface. A mismatch with
    /// the server makes the cast throw InvalidCastException.
    /// </summary>
    [ComImport()]
    [Guid("7D7DD215-EA89-45F8-AF3C-3C9A404D32D5")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Regel
    {
        
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearErsetzungen();
        
        /// <summary>
        /// The server's returned interface pointer is wrapped by the runtime as EBM2000Ersetzung.
        /// That wrapper keeps a reference on the COM object until it is collected or released with
        /// Marshal.ReleaseComObject.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        EBM2000Ersetzung InsertNewErsetzung();
        
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearAusschluesse();
        
        /// <summary>
        /// Returns through the same interface-pointer wrapping as InsertNewErsetzung, typed as
        /// EBM2000Ausschluss.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        EBM2000Ausschluss InsertNewAusschluss();
        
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
        /// Both parameters are passed as VARIANTs and are marked optional, so a caller may omit
        /// either one.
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
        
        [DispId(0x20003)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
