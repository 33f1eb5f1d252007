/*
 * Declares a late-bound COM dispatch interface with a counter reset, a test on a class name passed
 * as a BSTR, and type and null queries. Here HasType and IsNull use DispIds 65538 and 65539.
 * Elsewhere in this document they use 196610 and 196611, so the same name does not mean the same
 * dispatch member.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
	[ComImport]
	[Guid("19626D50-C1E8-460C-93AA-B6442D5E11D8")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IDatabaseTransferManager
	{
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ResetCounters();

		/// <summary>
		/// className crosses as a BSTR; a null string is sent as a null BSTR.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IstIndividualisierteListe([In] [MarshalAs(UnmanagedType.BStr)] string className);

		/// <summary>
		/// 65538 is 0x10002, in the 0x1xxxx range, unlike the 0x3xxxx numbers IDTAUmsatz uses for
		/// the same name.
		/// </summary>
		[DispId(65538)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool HasType([In] [MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(65539)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsNull();
	}
}
