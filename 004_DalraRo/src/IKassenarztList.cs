/*
 * Declares a COM dispinterface for a list object. Every call goes through IDispatch by DispId, and
 * the runtime supplies each body, so the C# side only fixes the names, argument marshaling and
 * return types. Single lookups such as FindByKVNummer, FindObject and CreateTransientObject return
 * bare IDispatch objects. The list-producing calls return typed interfaces: KassenarztList,
 * EZObjectList or DBList.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;


namespace DalraRo
{
	/// <summary>
	/// ComImport makes the runtime ask the COM object for this Guid when a reference is cast to the
	/// interface, so the Guid must match the server's interface id.
	/// </summary>
	[Guid("1BCF30F9-5251-11D4-984D-00400564C3EC")]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IKassenarztList
	{
		/// <summary>
		/// DispId 1 is the value Invoke receives, and the C# name is never sent. KVNummer goes over
		/// as a BSTR. The result is an untyped IDispatch object, so callers must cast it or use
		/// dynamic.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[DispId(1)]
		object FindByKVNummer([MarshalAs(UnmanagedType.BStr)] string KVNummer);

		/// <summary>
		/// Unlike FindByKVNummer, this returns the typed KassenarztList interface rather than a
		/// bare object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		KassenarztList FindAllByKVNummer([MarshalAs(UnmanagedType.BStr)] string KVNummer);

		/// <summary>
		/// 65537 to 65539 are 0x10001 to 0x10003. Later ids start at 0x20000 (131072) and 0x30000
		/// (196608), and each must stay exactly as the server numbers it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65537)]
		[return: MarshalAs(UnmanagedType.Interface)]
		EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);

		/// <summary>
		/// searchstring is a BSTR and matchPrefix a plain bool, and the result is again untyped
		/// IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65538)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65539)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object CreateTransientObject();

		/// <summary>
		/// No C# property or indexer wraps this accessor, so callers invoke get_Item(index)
		/// directly. Neither the range nor the base of index is checked here.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131095)]
		[return: MarshalAs(UnmanagedType.Interface)]
		TMObject get_Item(int index);

		/// <summary>
		/// preselect is marshaled as a VARIANT. If a caller omits it, C# passes Type.Missing, which
		/// reaches the server as a missing-parameter VARIANT, not as null.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131077)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Auswahl([Optional] [MarshalAs(UnmanagedType.Struct)] object preselect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131078)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AuswahlMax(int anzahl, [Optional] [MarshalAs(UnmanagedType.Struct)] object preselect);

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
		/// Because the interface is ComImport, callers may drop the ref keyword on paramArray or
		/// leave it out entirely. An omitted maxEntries arrives as 0.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131083)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional] [MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131084)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional] [MarshalAs(UnmanagedType.Struct)] object preselect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131085)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional] [MarshalAs(UnmanagedType.Struct)] object preselect);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131086)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131087)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131088)]
		void DisableEditFunctions();

		/// <summary>
		/// makeBackup and progressTitle are VARIANTs without [Optional], so every call must supply
		/// all three arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131089)]
		bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);

		/// <summary>
		/// Unlike Select, this returns an untyped IDispatch object, and paramArray is a required
		/// ref argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131090)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		/// <summary>
		/// All three VARIANT arguments are optional, so a call with no arguments sends three
		/// missing-parameter values.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131091)]
		void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object @object, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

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
		/// HasType and IsNull use the same DispIds, 196610 and 196611, in IKassenbehandlungsfall.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196610)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196611)]
		bool IsNull();
	}
}
