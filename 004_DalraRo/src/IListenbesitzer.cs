/*
 * Declares a late-bound COM dispatch interface that managed code uses to call a COM object through
 * its runtime-callable wrapper. Each call is routed through IDispatch::Invoke by the DispId on the
 * member, not by its name or its place in the declaration. String arguments and results cross as
 * BSTRs, and object arguments cross as IDispatch pointers or VARIANTs. The interface holds no
 * state of its own; all state lives in the COM object behind it.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
	/// <summary>
	/// The Guid is the interface ID queried when a COM object is cast to this type, so it must
	/// equal the server's IID or the cast throws InvalidCastException.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("88A24E29-1123-4147-8172-3B6505C46915")]
	public interface IListenbesitzer
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(26)]
		void ClearUnterdrueckteAlternativen();

		/// <summary>
		/// The argument is marshaled as a BSTR, and the server's result comes back as a boolean.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		bool InsertUnterdrueckteAlternative(
			[In, MarshalAs(UnmanagedType.BStr)] string substVertragStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(28)]
		bool RemoveUnterdrueckteAlternative(
			[In, MarshalAs(UnmanagedType.BStr)] string substVertragStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(29)]
		bool IsUnterdrueckteAlternative(
			[In, MarshalAs(UnmanagedType.BStr)] string substVertragStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(30)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FindBezeichnungFromOPSListe(
			[In, MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);

		/// <summary>
		/// These ids sit in a separate range from 26–30. The same-named members use other ids in
		/// IListengruppe and IMedikament, where CheckOut is 131076, so ids must not be copied
		/// between these interfaces.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65540)]
		Boolean CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65541)]
		void CheckIn();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65542)]
		Boolean IsSame(
			[In, MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65543)]
		Boolean IsRemoved();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65544)]
		void UndoCheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65545)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65546)]
		Boolean IsPersistent();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65547)]
		Boolean HasDBType(
			[In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Both arguments are marshaled as VARIANTs and marked Optional, so C# callers may leave
		/// out either one; an omitted argument is sent as Type.Missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65548)]
		void UpdateAllObservers(
			[In, Optional, MarshalAs(UnmanagedType.Struct)] object observer,
			[In, Optional, MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65549)]
		void SaveChanges();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131074)]
		Boolean HasType(
			[In, MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131075)]
		Boolean IsNull();
	}
}
