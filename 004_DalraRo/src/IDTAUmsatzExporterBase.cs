/*
 * Declares a COM dispatch interface that holds only the entry check. The signature matches the
 * exporter interfaces, but DispId 6 replaces 65542, so the call reaches a different dispatch
 * member number.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
	[ComImport]
	[Guid("394E58D9-F8C9-428F-8D22-BFDFFAC02829")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IDTAUmsatzExporterBase
	{
		/// <summary>
		/// As in the exporter interfaces, errorString is in-out, so the caller's local holds the
		/// object's value after the call.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool CheckDTAUmsatzEintrag([In] [MarshalAs(UnmanagedType.IDispatch)] object Umsatzeintrag, [Out] [In] [MarshalAs(UnmanagedType.Struct)] ref object errorString);
	}
}
