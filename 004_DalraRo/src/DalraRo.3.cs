/*
 * Declares the managed COM interop types through which .NET code reaches objects of an external
 * COM server. The two ComImport classes are creatable coclasses whose Guid serves as the CLSID.
 * Their extern InternalCall methods have no managed body, so the runtime forwards every call to
 * the underlying COM object. The five interfaces are pure IDispatch interfaces, so each call is
 * late-bound by its DispId, with arguments passed as VARIANTs. Correct behaviour therefore depends
 * on every Guid and DispId here matching the server's type library.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{

	/// <summary>
	/// Creating an instance with new makes the runtime call CoCreateInstance with this Guid as the
	/// CLSID. Because ClassInterfaceType.None generates no class interface, callers use the members
	/// through IGruppentermin or Gruppentermin.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("E2FB76B7-6DC8-42B8-B466-A2C1897940AE")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	public class GruppenterminClass : IGruppentermin, Gruppentermin
	{
		/// <summary>
		/// The DispIds in this class differ from those of same-named members elsewhere in this
		/// file: CheckOut is 131076 here, 196612 in HeilHilfsmittelClass and 65540 in the
		/// interfaces. Each value is valid only within its own type and must not be copied between
		/// declarations.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131076)]
		public virtual extern bool CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131077)]
		public virtual extern void CheckIn();

		/// <summary>
		/// The argument goes to the server as an IDispatch pointer, so the comparison is made by
		/// the COM object, not by .NET reference equality.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131078)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131079)]
		public virtual extern bool IsRemoved();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131080)]
		public virtual extern void UndoCheckOut();

		/// <summary>
		/// The BSTR returned by the server is converted to a managed string, and the marshaller
		/// frees the native BSTR after the copy.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131081)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131082)]
		public virtual extern bool IsPersistent();

		/// <summary>
		/// DBTypename is passed as a BSTR, and a null string arrives at the server as a null BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131083)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Both parameters are optional VARIANTs. When a C# caller omits one, the compiler supplies
		/// Type.Missing, which reaches the server as a "parameter not found" VARIANT rather than as
		/// an empty one.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131084)]
		public virtual extern void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131085)]
		public virtual extern void SaveChanges();

		/// <summary>
		/// Typename travels as a BSTR, and the server's VARIANT result is converted to a .NET bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196610)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196611)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Created and called in the same way as GruppenterminClass, but under its own CLSID. It adds
	/// IsEmpty and AsString, and its shared members carry their own DispIds, starting at 196612.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("BB866F8D-DC59-4291-A603-6101112332A3")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	public class HeilHilfsmittelClass : IHeilHilfsmittel, HeilHilfsmittel
	{
		/// <summary>
		/// DispId 65545 also belongs to RefAsString in IAdressDaten. This shows that a DispId has
		/// meaning only within the type that declares it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65545)]
		public virtual extern bool IsEmpty();

		/// <summary>
		/// Unlike the optional formatStr of IAdressDaten.AsString, sep is required here, so every
		/// caller must supply a separator string.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65546)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string AsString([MarshalAs(UnmanagedType.BStr)] string sep);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196612)]
		public virtual extern bool CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196613)]
		public virtual extern void CheckIn();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196614)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196615)]
		public virtual extern bool IsRemoved();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196616)]
		public virtual extern void UndoCheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196617)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196618)]
		public virtual extern bool IsPersistent();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196619)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// The omitted-argument behaviour is the same as in GruppenterminClass.UpdateAllObservers,
		/// and only the DispId differs.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196620)]
		public virtual extern void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(196621)]
		public virtual extern void SaveChanges();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(262146)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		/// <summary>
		/// IsNull sits with HasType at the top DispId range of this class, 262146–262147, one step
		/// above the 196612–196621 group.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(262147)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Because this interface is dispatch-only, members are invoked through IDispatch::Invoke by
	/// DispId. Declaration order is therefore irrelevant, but every DispId must match the server's.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("5727AC92-3CD3-4AD2-9084-36B814D58188")]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAMDB
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		bool CallAMDB();

		/// <summary>
		/// The result arrives as a bare IDispatch-based object, and callers cast it to the
		/// interface they expect. An omitted listOwner is sent as Type.Missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(5)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object ImportAMDB([Optional][MarshalAs(UnmanagedType.Struct)] object listOwner);

		/// <summary>
		/// The list is handed over as its COM interface pointer rather than through IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		bool IsAlternativeAvailable([MarshalAs(UnmanagedType.Interface)] DBList verordnungsobjektList);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65538)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65539)]
		bool IsNull();
	}

	/// <summary>
	/// Each parameterized getter has an exists* counterpart with the same keys; for example,
	/// get_Postanschrift and existsPostanschrift both take Kategorie and index. A caller can
	/// therefore test for an entry before fetching its sub-object.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("674DD77E-B8C5-11D1-945B-0040055DBCBC")]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAdressDaten
	{
		/// <summary>
		/// SpecialName with the get_ prefix marks this method as the accessor of a parameterized
		/// property. Kategorie goes over as a BSTR and index as a 16-bit short, so only values from
		/// -32768 to 32767 can be passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName]
		Postanschrift get_Postanschrift([MarshalAs(UnmanagedType.BStr)] string Kategorie, short index);

		/// <summary>
		/// Takes the same two keys as existsInternetSeite and returns the sub-object as a typed
		/// interface pointer rather than as IDispatch.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(15)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName]
		InternetSeite get_InternetSeite([MarshalAs(UnmanagedType.BStr)] string Kategorie, short index);

		/// <summary>
		/// Takes a third key, Typ, just as existsTelefonnummer does, so the two calls accept
		/// identical argument lists.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName]
		Telefonnummer get_Telefonnummer([MarshalAs(UnmanagedType.BStr)] string Kategorie, [MarshalAs(UnmanagedType.BStr)] string Typ, short index);

		/// <summary>
		/// An omitted formatStr reaches the server as a null BSTR, because the C# compiler supplies
		/// null for an optional string parameter that has no default value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(8)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AsString([Optional][MarshalAs(UnmanagedType.BStr)] string formatStr);

		/// <summary>
		/// Takes the same Kategorie and index pair as the getters, with index also limited to 16
		/// bits.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(9)]
		bool existsEMailAdresse([MarshalAs(UnmanagedType.BStr)] string Kategorie, short index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(10)]
		bool existsInternetSeite([MarshalAs(UnmanagedType.BStr)] string Kategorie, short index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(11)]
		bool existsPostanschrift([MarshalAs(UnmanagedType.BStr)] string Kategorie, short index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(12)]
		bool existsTelefonnummer([MarshalAs(UnmanagedType.BStr)] string Kategorie, [MarshalAs(UnmanagedType.BStr)] string Typ, short index);

		/// <summary>
		/// From here to IsNull, the DispIds (65540–65549 and 131074–131075) are identical to those
		/// of the matching members in IAerztlicheBehandlung and IBGArztdaten.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65540)]
		bool CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65541)]
		void CheckIn();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65542)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65543)]
		bool IsRemoved();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65544)]
		void UndoCheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65545)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65546)]
		bool IsPersistent();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65547)]
		bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Omitted arguments are sent as Type.Missing, in the same way as in the coclasses.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65548)]
		void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65549)]
		void SaveChanges();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131074)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131075)]
		bool IsNull();
	}

	/// <summary>
	/// Exposes only the shared member set, with the same DispIds as the corresponding members of
	/// IAdressDaten.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("E385C9C5-172F-4516-A551-B7725E32090E")]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IAerztlicheBehandlung
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65540)]
		bool CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65541)]
		void CheckIn();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65542)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65543)]
		bool IsRemoved();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65544)]
		void UndoCheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65545)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65546)]
		bool IsPersistent();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65547)]
		bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// The optional VARIANT parameters behave as in IAdressDaten.UpdateAllObservers.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65548)]
		void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65549)]
		void SaveChanges();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131074)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131075)]
		bool IsNull();
	}

	/// <summary>
	/// Declares the same members with the same DispIds as IAerztlicheBehandlung, so only its Guid
	/// distinguishes it.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[Guid("5F2FD573-24CC-11D3-970F-00400564C3EC")]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IBGArztdaten
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65540)]
		bool CheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65541)]
		void CheckIn();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65542)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65543)]
		bool IsRemoved();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65544)]
		void UndoCheckOut();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65545)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65546)]
		bool IsPersistent();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65547)]
		bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Both parameters are optional VARIANTs, and omitted ones are sent as Type.Missing.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65548)]
		void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(65549)]
		void SaveChanges();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131074)]
		bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		/// <summary>
		/// The VARIANT result from IDispatch::Invoke is converted to a .NET bool on return.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(131075)]
		bool IsNull();
	}
}
