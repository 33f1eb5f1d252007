/*
 * Declares a COM dispinterface for a record object, and every call is dispatched through IDispatch
 * by DispId with no managed body. The members return plain flags and counts, untyped IDispatch
 * objects and the typed interfaces Karteikarte, Patient and DBList. Several take typed diagnose or
 * praxisarzt references as arguments. CheckOut, CheckIn, UndoCheckOut and SaveChanges form a group
 * whose required order is set by the server; nothing in this declaration enforces it.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;


namespace DalraRo
{
	/// <summary>
	/// The runtime asks the COM object for this Guid on cast, so the Guid must equal the server's
	/// interface id.
	/// </summary>
	[Guid("213BF611-BD7B-11D1-9462-0040045DBCBC")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IKassenbehandlungsfall
	{
		/// <summary>
		/// DispIds here start at 32. The same ids 131077 to 131085 carry different members in
		/// IKassenarztList, which works because DispIds are resolved per interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(32)]
		bool IsKvkFall();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(33)]
		bool KvkFehlt();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(34)]
		bool ScheinFehlt();

		/// <summary>
		/// Both the encoding and the range of the int come from the server. Nothing here constrains
		/// them.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(35)]
		int ScheinQuartal();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(36)]
		bool IsAerztlicheBehandlung();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(37)]
		bool IsUeberweisung();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(38)]
		bool IsBelegaerztlicheBehandlung();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(39)]
		bool IsNotfallVertretung();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(40)]
		bool IsKuraerztlicheBehandlung();

		/// <summary>
		/// iUmsatzart travels as a BSTR, and the created object returns as untyped IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(41)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object ErzeugePraxisgebuehrzahlung([MarshalAs(UnmanagedType.BStr)] string iUmsatzart);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(42)]
		bool PraxisgebuehrFehlt();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(43)]
		bool LoeschePraxisgebuehrzahlung();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65560)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Karteikarte Karteikarte();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65561)]
		[return: MarshalAs(UnmanagedType.Interface)]
		Patient Patient();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65562)]
		bool IsAbgeschlossen();

		/// <summary>
		/// An omitted gestellungsdatum arrives as default(DateTime), not as a missing VARIANT. The
		/// server therefore cannot tell an omitted date from an explicit default one.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65563)]
		bool insertAbrechnungsdiagnose([MarshalAs(UnmanagedType.Interface)] diagnose diagnose, [Optional] DateTime gestellungsdatum);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65564)]
		void clearZuBenachrichtigendeAerzte();

		/// <summary>
		/// The compile-time type restricts the argument to praxisarzt references, which are passed
		/// as interface pointers.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65565)]
		bool insertZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65566)]
		bool removeZuBenachrichtigenderArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65567)]
		bool IsDefault();

		/// <summary>
		/// This is an accessor that takes arguments. Callers invoke it as a method, and
		/// dauerdiagnosenbezug may be left out.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65570)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList get_Dauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional] [MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);

		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65571)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList get_AbrechnUndDauerdiagnosenzeilen(bool filteredByAnstattSelect, bool nurAmtliche, [Optional] [MarshalAs(UnmanagedType.BStr)] string dauerdiagnosenbezug);

		/// <summary>
		/// An omitted maxAnzahl arrives as 0, because it is a short rather than a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65568)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AuswahlAbrechnungsdiagnosen([Optional] short maxAnzahl);

		/// <summary>
		/// Each omitted bound arrives as default(DateTime). Leaving both out therefore sends two
		/// identical default dates.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65572)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList get_Abrechnungszeilen([Optional] DateTime gueltigAb, [Optional] DateTime gueltigBis);

		/// <summary>
		/// CheckOut reports its outcome as a bool, while CheckIn, UndoCheckOut and SaveChanges
		/// return nothing. Of these, only CheckOut's result can be tested from a return value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131076)]
		bool CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131077)]
		void CheckIn();

		/// <summary>
		/// The comparison target goes over as IDispatch, so any COM object may be passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131078)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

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
		bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// This overload takes two optional VARIANTs, whereas IKassenarztList's takes three. The
		/// signatures are separate because each interface keeps its own DispId table.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131084)]
		void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131085)]
		void SaveChanges();

		/// <summary>
		/// These DispIds, 196610 and 196611, match HasType and IsNull in IKassenarztList.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196610)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196611)]
		bool IsNull();
	}
}
