/*
 * Declares an IDispatch COM interface with calls that return names as strings, calls that link or
 * unlink a person object, and the shared CheckOut to IsNull block. Here the shared members sit one
 * ID block higher than in IKarteikartenZeile, so the same member name maps to a different dispatch
 * ID in each interface.
 */
#pragma warning disable 1591

namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// InterfaceType: ComInterfaceType.InterfaceIsIDispatch
    /// </summary>
    [ComImport()]
    [Guid("5D7E05E8-99C6-40AA-9958-505271E6A348")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IKassenarzt
    {
        /// <summary>
        /// Name and the two variants below return BSTRs, which the marshaler converts to managed
        /// strings.
        /// </summary>
        [DispId(65544)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Name();
        
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string NameMitAlter();
        
        [DispId(65546)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string NameMitDatum();
        
        /// <summary>
        /// format may be omitted by the caller because it is marked Optional.
        /// </summary>
        [DispId(65547)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString([MarshalAs(UnmanagedType.BStr), Optional()] string format);
        
        /// <summary>
        /// person is passed to the server as a COM interface pointer, and removeBeziehung below
        /// passes it the same way.
        /// </summary>
        [DispId(65548)]
        bool insertBeziehung([MarshalAs(UnmanagedType.Interface)] person person);
        
        [DispId(65549)]
        bool removeBeziehung([MarshalAs(UnmanagedType.Interface)] person person);
        
        /// <summary>
        /// CheckOut is 131076 (0x20004), while in IKarteikartenZeile it is 65540 (0x10004); both
        /// share the low word 4. Keep each ID as the type library defines it, or late-bound calls
        /// will reach the wrong member.
        /// </summary>
        [DispId(131076)]
        bool CheckOut();
        
        [DispId(131077)]
        void CheckIn();
        
        [DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(131079)]
        bool IsRemoved();
        
        [DispId(131080)]
        void UndoCheckOut();
        
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(131082)]
        bool IsPersistent();
        
        [DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(131084)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional()] object observer, [MarshalAs(UnmanagedType.Struct), Optional()] object action);
        
        [DispId(131085)]
        void SaveChanges();
        
        /// <summary>
        /// 196610 is 0x30002, one block above HasType's 131074 (0x20002) in the other interfaces.
        /// </summary>
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(196611)]
        bool IsNull();
    }
}
