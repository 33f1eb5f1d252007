/*
 * Declares an IDispatch-bound COM interface with four Pruefe calls that take no arguments and each
 * return a bool, plus HasType and IsNull; CS1591 is silenced.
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
    [Guid("B5BF8CA8-E38A-4FE5-A795-3E76E2A6164D")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IKassenPruefer
    {
        [DispId(8)]
        bool PruefeSyntax();
        
        [DispId(9)]
        bool PruefeQuartalsGueltigkeit();
        
        [DispId(10)]
        bool PruefeKvBereich();
        
        [DispId(11)]
        bool PruefeAlles();
        
        /// <summary>
        /// 65538 is 0x10002, a block above the IDs 8 to 11 used above.
        /// </summary>
        [DispId(65538)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(65539)]
        bool IsNull();
    }
}
