/*
 * Declares a late-bound COM dispatch interface with an export call and a check on one entry. The
 * entry is passed as an IDispatch pointer, and the check can return text through an in-out
 * VARIANT.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
	[ComImport]
	[Guid("BEFA9680-3499-4618-A00D-BA24374D8F25")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IDTAUmsatzExporter
	{
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool Export();

		/// <summary>
		/// errorString is sent in and whatever the object writes back replaces the caller's value.
		/// DispId 65542 matches IDTAUmsatzExporterZALDELOR.
		/// </summary>
		[DispId(65542)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool CheckDTAUmsatzEintrag([In] [MarshalAs(UnmanagedType.IDispatch)] object Umsatzeintrag, [Out] [In] [MarshalAs(UnmanagedType.Struct)] ref object errorString);
	}
}
