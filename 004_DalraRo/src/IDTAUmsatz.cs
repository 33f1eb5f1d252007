/*
 * Declares a COM dispatch interface that the runtime binds to an existing COM object instead of a
 * managed implementation. Every call is late-bound: the runtime invokes IDispatch with the
 * member's DispId, so the number picks the member on the object, not the method name or its place
 * in the list. Strings cross as BSTR, and object arguments cross as IDispatch pointers or
 * VARIANTs. The DispIds 131076 to 131085 and 196610 to 196611, with their signatures, recur
 * unchanged in IDiagnose.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
	/// <summary>
	/// The GUID is the interface ID the runtime requests when a COM reference is cast to this type;
	/// if the object does not support it, the cast throws InvalidCastException.
	/// </summary>
	[ComImport]
	[Guid("FA82FCB9-2246-4FEA-BB86-71CC3499F2CD")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IDTAUmsatz
	{
		/// <summary>
		/// 65543 is 0x10007, the only member here in the 0x1xxxx range; the others sit in 0x2xxxx
		/// and 0x3xxxx.
		/// </summary>
		[DispId(65543)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IstDTAUmsatz();

		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CheckIn();

		[DispId(131078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsSame([In] [MarshalAs(UnmanagedType.IDispatch)] object @object);

		[DispId(131079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void UndoCheckOut();

		/// <summary>
		/// The returned BSTR is converted to a managed string by the marshaller.
		/// </summary>
		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool HasDBType([In] [MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Both arguments are optional VARIANTs; if a C# caller leaves one out, Type.Missing is
		/// passed, so the object sees a missing parameter rather than null.
		/// </summary>
		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void UpdateAllObservers([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SaveChanges();

		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool HasType([In] [MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsNull();
	}
}
