/*
 * Declares a COM dispatch interface with just HasType and IsNull, at DispIds 0x10002 and 0x10003.
 * The other interfaces use 0x20002 and 0x20003 for the same names.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 4096), Guid("982AA383-A31C-11D3-9793-00400564C3EC"), InterfaceType((short) 2)]
    public interface IEnumerations
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10003)]
        bool IsNull();
    }
}
