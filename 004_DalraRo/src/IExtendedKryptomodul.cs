/*
 * Declares one late-bound COM method, Execute, at DispId 1. It passes mode, src and dest as BSTRs
 * plus a disk flag and returns a bool through IDispatch.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 4096), Guid("4A0C2A8F-E236-4092-B77E-9E2F23DD0C37"), InterfaceType((short) 2)]
    public interface IExtendedKryptomodul
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        bool Execute([In, MarshalAs(UnmanagedType.BStr)] string mode, [MarshalAs(UnmanagedType.BStr), In] string src, [In, MarshalAs(UnmanagedType.BStr)] string dest, bool disk);
    }
}
