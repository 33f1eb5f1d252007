/*
 * Wraps a native COM class whose only managed surface is a type test and a null test, both extern
 * stubs forwarded to the COM object by DispId.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;

    [ComImport, Guid("982AA384-A31C-11D3-9793-00400564C3EC"), TypeLibType(2), ClassInterface(ClassInterfaceType.None)]
    public class EnumerationsClass : IEnumerations, Enumerations
    {
        /// <summary>
        /// Typename travels as a BSTR, and the answer comes entirely from the native object.
        /// </summary>
        [DispId(0x10002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10003)]
        public virtual extern bool IsNull();
    }
}
