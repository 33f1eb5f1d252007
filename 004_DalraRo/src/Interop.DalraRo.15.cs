/*
 * Declares a late-bound COM dispinterface for a list object that lives in unmanaged code. No
 * member has a managed body; the runtime routes each call to the COM object by its DispId. Strings
 * cross as BSTRs and untyped arguments as VARIANTs. Results come back either as typed interfaces
 * from the same interop set or as bare IDispatch objects that callers must cast. The members fall
 * into lookups keyed by a laborkuerzel string, generic search and creation calls, list-style
 * querying and editing, and two type checks.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using TMScript;

namespace DalraRo
{
	/// <summary>
	/// With ComImport and InterfaceIsIDispatch, each call is bound through IDispatch by DispId, so
	/// a member's DispId, not its position in this declaration, selects the native method; changing
	/// a DispId or the GUID breaks the binding, while reordering members does not.
	/// </summary>
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(4096)]
	[Guid("1BCF30FF-5251-11D4-984D-00400564C3EC")]
	public interface ILaborIdentList
	{
		/// <summary>
		/// Returns a bare IDispatch object rather than a typed interface, so callers must cast or
		/// use late binding; FindAllByLabor takes the same laborkuerzel argument but is declared to
		/// return a typed LaborIdentList.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object FindByLabor([MarshalAs(UnmanagedType.BStr)] string laborkuerzel);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string LetzterAnforderungsIdent([MarshalAs(UnmanagedType.BStr)] string laborkuerzel);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LaborIdentList FindAllByLabor([MarshalAs(UnmanagedType.BStr)] string laborkuerzel);

		/// <summary>
		/// Arguments are matched by position: auftragsnummer and laborkuerzel go as BSTRs, the
		/// praxisarzt as a COM interface pointer, and the answer comes back as a bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		bool ExistsLaborauftragsnummer([MarshalAs(UnmanagedType.BStr)] string auftragsnummer, [MarshalAs(UnmanagedType.Interface)] praxisarzt arzt, [MarshalAs(UnmanagedType.BStr)] string laborkuerzel);

		/// <summary>
		/// These generic members use DispIds above 65536, apart from the 1 to 4 used above;
		/// FindAllObjects is typed as EZObjectList, whereas FindObject and CreateTransientObject
		/// return bare IDispatch objects.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65537)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65538)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65539)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object CreateTransientObject();

		/// <summary>
		/// SpecialName marks get_Item as an accessor name, but no C# property is declared here, so
		/// callers invoke get_Item(index) directly; the accepted index range is decided by the COM
		/// object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131095)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName]
		TMObject get_Item(int index);

		/// <summary>
		/// preselect is an optional VARIANT; when a C# caller omits it, Type.Missing is passed and
		/// COM interop sends it as a missing argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131077)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Auswahl([Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131078)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AuswahlMax(int anzahl, [Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131079)]
		bool IsEmpty();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131080)]
		bool IsSorted();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131081)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Copy();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131082)]
		bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);

		/// <summary>
		/// paramArray is passed by ref as a VARIANT, so the callee may write back into it and the
		/// caller's variable shows that after return; maxEntries is an optional int that becomes 0
		/// when omitted.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131083)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional][MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131084)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131085)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131086)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional][MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131087)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional][MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131088)]
		void DisableEditFunctions();

		/// <summary>
		/// makeBackup and progressTitle are VARIANTs without Optional, so both must be supplied,
		/// unlike the optional VARIANTs of the Auswahl members.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131089)]
		bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131090)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131091)]
		void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object @object, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		/// <summary>
		/// Insert, InsertAt and Remove each report their outcome as a bool; InsertAt takes its int
		/// position ahead of the object to add.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131092)]
		bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131093)]
		bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131094)]
		bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);

		/// <summary>
		/// HasType and IsNull carry DispIds 196610 and 196611, the same values ILaborTest uses for
		/// its members of those names.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196610)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196611)]
		bool IsNull();
	}
}
