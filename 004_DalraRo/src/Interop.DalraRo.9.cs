/*
 * Declares a COM dispatch interface called by DispId: Done and IsNull return flags, Next and
 * Previous take and return nothing, and HasType tests a type name passed as a BSTR.
 */
#pragma warning disable CS1591

namespace DalraRo
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// IDBIterator
    /// </summary>
    [Guid("acaab493-6780-11d4-985e-0050bac81cef")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface IDBIterator
    {
        
        [DispId(2)]
        bool Done();
        
        [DispId(3)]
        void Next();
        
        [DispId(4)]
        void Previous();
        
        [DispId(65538)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(65539)]
        bool IsNull();
    }
}
