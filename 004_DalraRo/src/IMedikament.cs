/*
 * Declares a late-bound COM dispatch interface whose calls reach the server through
 * IDispatch::Invoke by DispId. Four members with ids 12–15 belong only to it; the rest share names
 * and ids with IListengruppe. One method hands back a further COM object typed as
 * TMScript.TMMoney, which the caller then uses through that interface.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
	/// <summary>
	/// The Guid is the IID queried when a COM object is cast to this type, so it must match the
	/// server's or the cast throws InvalidCastException.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("89B26C9F-6114-49C7-906F-42DE51449497")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IMedikament
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(12)]
		bool IsOberhalbUnteresPreisdrittel();

		/// <summary>
		/// The DateTime is passed as an OLE Automation DATE, which stores fractional days, so any
		/// time of day on bezugsDatum is carried along with the date.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(13)]
		bool IsPreislinieGueltig(
			DateTime bezugsDatum);

		/// <summary>
		/// The fall argument goes out as an IDispatch pointer. The result returns as a COM
		/// interface pointer, wrapped so that it can be used as TMScript.TMMoney.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TMScript.TMMoney Zuzahlungsbetrag(
			[In, MarshalAs(UnmanagedType.IDispatch)] object fall);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(15)]
		bool IsVermutlichZuzahlungsfrei();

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
		/// Both optional arguments are sent as VARIANTs, and an omitted one arrives as
		/// Type.Missing.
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
