/*
 * Binds managed code to a COM object through IDispatch, where each call is routed by the DispId on
 * the member rather than by its name or position. It carries the same members, with the same
 * DispIds, as the sibling interfaces in this namespace, and adds IsPunktwert at DispId 6.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("7D5138AE-519F-4F07-A3B0-0098F44E13CB")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IEBM2000Leistungsbewertung
    {
        
        /// <summary>
        /// The result comes back from IDispatch::Invoke as a VARIANT that the runtime converts to
        /// bool. Renaming the method leaves calls intact, but changing DispId 6 would invoke a
        /// different server member or none.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPunktwert();
        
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
        /// The marshaler copies the BSTR from the server into a managed string and frees the
        /// unmanaged copy, so callers own only the managed string.
        /// </summary>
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
        /// Both parameters travel as VARIANTs and are marked optional, so callers may leave either
        /// of them out.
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
