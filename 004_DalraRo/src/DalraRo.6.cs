/*
 * Declares late-bound COM dispatch interfaces so managed code can call objects supplied by an
 * external COM server. Each interface is marked ComImport and dispatch-only, so a call is not made
 * through a vtable slot. The runtime forwards it to IDispatch::Invoke with the member's DispId.
 * Strings cross the boundary as BSTRs and optional arguments as VARIANTs. Several interfaces
 * repeat the same member set under different GUIDs and DispId ranges.
 */
using System;
using System.Runtime.InteropServices;
using Scripting;

namespace DalraRo
{
    /// <summary>
    /// The GUID must equal the interface ID the COM server reports, or casting a returned object to
    /// this interface fails. Calls resolve by DispId, so reordering members here changes nothing,
    /// but changing a DispId routes the call to a different server member.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("E2B038D0-2964-4E08-B5E6-FAE7B856359C")]
	public interface IKVZulassung
	{
		[DispId(65540)]
		bool CheckOut();
		[DispId(65541)]
		void CheckIn();
		[DispId(65542)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
		[DispId(65543)]
		bool IsRemoved();
		[DispId(65544)]
		void UndoCheckOut();
		/// <summary>
		/// The returned BSTR is converted to a managed string, and the marshaler releases the
		/// native buffer.
		/// </summary>
		[DispId(65545)][return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();
		[DispId(65546)]
		bool IsPersistent();
		[DispId(65547)]
		bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
		[DispId(65548)]
		void UpdateAllObservers([In, Optional, MarshalAs(UnmanagedType.Struct)] object observer, [In, MarshalAs(UnmanagedType.Struct), Optional] object action);
		[DispId(65549)]
		void SaveChanges();
		[DispId(0x20002)]
		bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(0x20003)]
		bool IsNull();
	}
	/// <summary>
	/// Has the same member list and DispIds as IKVZulassung but a different GUID. A server object
	/// may implement one, the other or both, and a cast to each is checked separately.
	/// </summary>
	[ComImport, Guid("213BF619-BD7B-11D1-9462-0040055DBCBC"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IKVKDaten
	{
		[DispId(65540)]
		bool CheckOut();
		[DispId(65541)]
		void CheckIn();
		[DispId(65542)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
		[DispId(65543)]
		bool IsRemoved();
		[DispId(65544)]
		void UndoCheckOut();
		[DispId(65545)][return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();
		[DispId(65546)]
		bool IsPersistent();
		[DispId(65547)]
		bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);
		[DispId(65548)]
		void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);
		[DispId(65549)]
		void SaveChanges();
		[DispId(0x20002)]
		bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(0x20003)]
		bool IsNull();
	}
	/// <summary>
	/// Most members come in pairs. One variant takes two short keys, and the other takes a
	/// Krankenkasse object and returns the same kind of Dictionary result.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("C3B836FF-F3EA-47D2-8331-AE7E526579B8")]
	public interface IKVSpezifikation
	{
		/// <summary>
		/// The result is marshaled as a COM interface pointer and wrapped in a runtime callable
		/// wrapper of type StringList.
		/// </summary>
		[DispId(6)][return: MarshalAs(UnmanagedType.Interface)]
		StringList PseudoGNRnAsStringVector();
		[DispId(7)]
		bool IsLeistungkennzeichenErlaubt([In, MarshalAs(UnmanagedType.BStr)] string kennzeichen);
		[DispId(9)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_PersKreisUntersKat(short ktg, short ktug);
		[DispId(10)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_PersKreisUntersKatFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);
		[DispId(11)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_ZusatzAng4124(short ktg, short ktug);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(12)]
		Dictionary get_ZusatzAng4124FromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(13)]
		Dictionary get_AbrInfoSKT(short ktg, short ktug);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(14)]
		Dictionary get_AbrInfoSKTFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);
		[DispId(15)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_NichtZulSatzArten(short ktg, short ktug);
		[DispId(0x10)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_NichtZulSatzArtenFromKasse([In, MarshalAs(UnmanagedType.Interface)] Krankenkasse kasse);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x11)]
		Dictionary get_NichtZulVersArten(short ktg, short ktug);
		[DispId(0x12)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_NichtZulVersArtenFromKasse([In, MarshalAs(UnmanagedType.Interface)] Krankenkasse kasse);
		[DispId(0x13)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_ZulSatzArten(short ktg, short ktug);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(20)]
		Dictionary get_ZulSatzArtenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);
		[DispId(0x15)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_ZulVersArten(short ktg, short ktug);
		[DispId(0x16)][return: MarshalAs(UnmanagedType.Interface)]
		Dictionary get_ZulVersArtenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x17)]
		Dictionary get_ZulScheinuntergruppe(short ktg, short ktug);
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x18)]
		Dictionary get_ZulScheinuntergruppenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);
		[DispId(0x10002)]
		bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
		[DispId(0x10003)]
		bool IsNull();
	}
	/// <summary>
	/// Exposes only an existence check that takes a string argument, plus the two type queries
	/// shared by the other interfaces.
	/// </summary>
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, Guid("3732D8A1-CCCF-4C6E-A6BF-EAFB4362F449"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IKVZulassungsManager
	{
		[DispId(1)]
		bool ExistsKVZulassung([MarshalAs(UnmanagedType.BStr), In] string kvnumstr);
		[DispId(0x10002)]
		bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(0x10003)]
		bool IsNull();
	}
	/// <summary>
	/// The DispIds here sit one range higher than in the interfaces above, with IsValid added at
	/// 65540. Copying members between these interfaces therefore needs the DispIds adjusted to
	/// match this server interface.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("BCE2F515-59CC-11D2-9627-00400564C3EC")]
	public interface IInternetSeite
	{
		[DispId(65540)]
		bool IsValid();
		[DispId(131076)]
		bool CheckOut();
		[DispId(131077)]
		void CheckIn();
		[DispId(131078)]
		bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
		[DispId(131079)]
		bool IsRemoved();
		[DispId(131080)]
		void UndoCheckOut();
		[DispId(131081)][return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();
		[DispId(131082)]
		bool IsPersistent();
		[DispId(131083)]
		bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
		[DispId(131084)]
		void UpdateAllObservers([In, Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);
		[DispId(131085)]
		void SaveChanges();
		[DispId(0x30002)]
		bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(0x30003)]
		bool IsNull();
	}
}
