/*
 * Declares an IDispatch COM interface that returns related COM objects typed as KVKDaten or
 * ScheinDaten, each wrapped by the runtime. It also carries the CheckOut to IsNull block, whose
 * names and dispatch IDs match those in IKarteikartenZeile exactly.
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
    [Guid("213BF616-BD7B-11D1-9462-0040055DBCBC")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IKassenVersichertendaten
    {
        /// <summary>
        /// The returned interface pointer becomes a runtime callable wrapper of type KVKDaten.
        /// </summary>
        [DispId(14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        KVKDaten KVKDaten();
        
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ScheinDaten ScheinDaten();
        
        /// <summary>
        /// wartung is passed as a COM interface pointer. A caller may omit austellungsdatum because
        /// it is marked Optional.
        /// </summary>
        [DispId(16)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ScheinDaten CreateScheinDaten([MarshalAs(UnmanagedType.Interface)] TMScript.Wartung wartung, [Optional()] DateTime austellungsdatum);
        
        [DispId(65540)]
        bool CheckOut();
        
        [DispId(65541)]
        void CheckIn();
        
        /// <summary>
        /// The argument is passed as an IDispatch pointer, so the runtime must be able to expose
        /// the given object through IDispatch.
        /// </summary>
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
        /// observer and action are passed as VARIANTs, and either may be left out.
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
