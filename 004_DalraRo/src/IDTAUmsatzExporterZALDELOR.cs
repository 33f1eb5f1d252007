/*
 * Declares a COM dispatch interface shaped like IDTAUmsatzExporter. The check shares DispId 65542,
 * but Export is DispId 3 here rather than 5, so the two Export calls are not interchangeable.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
	[ComImport]
	[Guid("FF007AAC-C9AA-4238-B5D0-2B52D8A7178E")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IDTAUmsatzExporterZALDELOR
	{
		/// <summary>
		/// Through late binding, the object is asked for member 3, whatever the method is called.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool Export();

		[DispId(65542)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool CheckDTAUmsatzEintrag([In] [MarshalAs(UnmanagedType.IDispatch)] object Umsatzeintrag, [Out] [In] [MarshalAs(UnmanagedType.Struct)] ref object errorString);
	}
}
