/*
 * Wraps a native COM class with one extern Execute call, forwarded by DispId to the COM object
 * registered under the class GUID.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;

    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(2), Guid("931933A9-05E8-4825-94CA-E146B8D0EE20")]
    public class ExtendedKryptomodulClass : IExtendedKryptomodul, ExtendedKryptomodul
    {
        /// <summary>
        /// mode, src and dest go as BSTRs and disk as a VARIANT_BOOL, with -1 for true and 0 for
        /// false. All four arguments are required.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        public virtual extern bool Execute([MarshalAs(UnmanagedType.BStr)] string mode, [MarshalAs(UnmanagedType.BStr)] string src, [MarshalAs(UnmanagedType.BStr)] string dest, bool disk);
    }
}
