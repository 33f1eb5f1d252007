/*
 * Binds a creatable COM coclass, identified by the Guid below, whose extern members all forward to
 * the server object; the class itself stores nothing. Results come back in three marshaled forms:
 * plain IDispatch objects, typed interfaces such as OphthEintragsParameterList, EZObjectList,
 * DBList and TMObject, and bool values. Callers can leave out optional VARIANT parameters, and ref
 * VARIANT parameters are copied back after the call.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("AEBD0D0D-7230-446F-9272-2F83CAB6E75F")]
	[ComImport]
	public class OphthEintragsParameterListClass : IOphthEintragsParameterList, OphthEintragsParameterList
	{
		[DispId(1)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object FindByKarteigruppe([MarshalAs(UnmanagedType.BStr)] string kGrp);

		/// <summary>
		/// Unlike FindByKarteigruppe, this result is marshaled as a typed interface, so callers get
		/// a list they can use without casting from object.
		/// </summary>
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern OphthEintragsParameterList FindAllByKarteigruppe([MarshalAs(UnmanagedType.BStr)] string kGrp);

		[DispId(65537)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);

		[DispId(65538)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);

		[DispId(65539)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object CreateTransientObject();

		/// <summary>
		/// SpecialName marks this as an accessor-style method for the dispatch member at this
		/// DispId. No property wraps it here, so C# callers invoke get_Item directly with an index.
		/// </summary>
		[SpecialName]
		[DispId(131095)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern TMObject get_Item(int index);

		[DispId(131077)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList Auswahl([Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		/// <summary>
		/// anzahl is passed as a plain int, while preselect goes as an optional VARIANT that may be
		/// omitted.
		/// </summary>
		[DispId(131078)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList AuswahlMax(int anzahl, [Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		[DispId(131079)]
		public virtual extern bool IsEmpty();

		[DispId(131080)]
		public virtual extern bool IsSorted();

		[DispId(131081)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList Copy();

		[DispId(131082)]
		public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);

		/// <summary>
		/// paramArray is a ref VARIANT, so whatever the server writes into it is visible to the
		/// caller afterwards. maxEntries may be omitted.
		/// </summary>
		[DispId(131083)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional][MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);

		[DispId(131084)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		[DispId(131085)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional][MarshalAs(UnmanagedType.Struct)] object preselect);

		[DispId(131086)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional][MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[DispId(131087)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional][MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[DispId(131088)]
		public virtual extern void DisableEditFunctions();

		/// <summary>
		/// All three non-interface arguments are VARIANTs, but unlike the Auswahl members none is
		/// optional, so every call must supply them.
		/// </summary>
		[DispId(131089)]
		public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);

		[DispId(131090)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);

		[DispId(131091)]
		public virtual extern void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object @object, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(131092)]
		public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);

		[DispId(131093)]
		public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);

		[DispId(131094)]
		public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);

		[DispId(196610)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(196611)]
		public virtual extern bool IsNull();
	}
}
