/*
 * Declares a COM interface that the runtime calls late-bound through IDispatch::Invoke, with one
 * dispatch ID per member, and with warning CS1591 for missing XML documentation switched off. Each
 * bool result and each string argument is converted by the interop marshaler.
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
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("7E272152-2DE1-11D2-95F3-00400564C3EC")]
    public interface IKarteikartenZeile
    {
        /// <summary>
        /// The dispatch IDs fall into blocks by their high 16 bits: 6 to 9, then 65540 (0x10004) to
        /// 65549, then 131074 (0x20002). Invoke finds a member by its number, not its name, so each
        /// ID must match the server's type library.
        /// </summary>
        [DispId(6)]
        bool InTexteintragUmwandeln();
        
        /// <summary>
        /// The string crosses as a BSTR that the marshaler allocates and frees around the call.
        /// </summary>
        [DispId(7)]
        bool ZeilenmarkierungGesetzt([MarshalAs(UnmanagedType.BStr)] string markierung);
        
        [DispId(8)]
        bool SetzeZeilenmarkierung([MarshalAs(UnmanagedType.BStr)] string markierung);
        
        [DispId(9)]
        bool LoescheZeilenmarkierung([MarshalAs(UnmanagedType.BStr)] string markierung);
        
        [DispId(65540)]
        bool CheckOut();
        
        [DispId(65541)]
        void CheckIn();
        
        [DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        bool IsRemoved();
        
        [DispId(65544)]
        void UndoCheckOut();
        
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispId(65546)]
        bool IsPersistent();
        
        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both arguments travel as VARIANTs, and the caller may leave either one out.
        /// </summary>
        [DispId(65548)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional()] object observer, [MarshalAs(UnmanagedType.Struct), Optional()] object action);
        
        [DispId(65549)]
        void SaveChanges();
        
        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        bool IsNull();
    }
}
