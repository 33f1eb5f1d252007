/*
 * Declares a late-bound COM dispatch interface whose calls go through IDispatch::Invoke using each
 * member's DispId. It repeats the same-named members of IListenbesitzer under different ids and a
 * different Guid, so a reference typed as one cannot stand in for the other even where the
 * signatures match. All state lives in the COM object behind the wrapper.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
	/// <summary>
	/// The Guid is the IID used when a COM object is cast to this interface; a mismatch with the
	/// server makes the cast throw InvalidCastException.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("C2FEB91E-83DD-4699-9274-56E428FDF8AC")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IListengruppe
	{
		/// <summary>
		/// The value crosses as a 16-bit integer, so a caller holding an int must narrow it first;
		/// for example, an unchecked cast of 40000 yields -25536, because the range ends at 32767.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		bool SetKVBereich(
			Int16 nNewValue);

		/// <summary>
		/// Ids 65562–65566 cover the five members that IListenbesitzer exposes as 26–30. Only the
		/// numbers differ; the signatures are the same.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65562)]
		void ClearUnterdrueckteAlternativen();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65563)]
		bool InsertUnterdrueckteAlternative(
			[In, MarshalAs(UnmanagedType.BStr)] string substVertragStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65564)]
		bool RemoveUnterdrueckteAlternative(
			[In, MarshalAs(UnmanagedType.BStr)] string substVertragStr);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65565)]
		bool IsUnterdrueckteAlternative(
			[In, MarshalAs(UnmanagedType.BStr)] string substVertragStr);

		/// <summary>
		/// The key is sent as a BSTR, and the returned BSTR becomes a managed string.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65566)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FindBezeichnungFromOPSListe(
			[In, MarshalAs(UnmanagedType.BStr)] string opSchluesselStr);

		/// <summary>
		/// From here on the ids match IMedikament, where CheckOut is also 131076, and differ from
		/// IListenbesitzer, where CheckOut is 65540.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131076)]
		bool CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131077)]
		void CheckIn();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131078)]
		bool IsSame(
			[In, MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131079)]
		bool IsRemoved();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131080)]
		void UndoCheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131081)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131082)]
		bool IsPersistent();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131083)]
		bool HasDBType(
			[In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Both arguments go out as VARIANTs and are optional; when a C# caller omits one,
		/// Type.Missing is sent in its place.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131084)]
		void UpdateAllObservers(
			[In, Optional, MarshalAs(UnmanagedType.Struct)] object observer,
			[In, Optional, MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131085)]
		void SaveChanges();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196610)]
		bool HasType(
			[In, MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196611)]
		bool IsNull();
	}
}
