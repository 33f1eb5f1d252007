/*
 * Declares four dispatch-only COM interfaces so managed code can call objects of an external COM
 * server by late binding. Each is marked ComImport with a fixed Guid, so the runtime casts an
 * existing COM object to it by that identifier and never implements it. Every call goes through
 * IDispatch and is routed by the DispId on the member, with strings and variants converted as
 * their MarshalAs attributes say. All four repeat one block of members from CheckOut to IsNull,
 * but ISonstigePerson gives that block different DispIds.
 */
using System;
using System.Runtime.InteropServices;

namespace DalraRo
{

	// Imports for IRegelwerk

	[ComImport]
	[Guid("1F944955-D5F2-11D2-96C3-00400564C3EC")]
	[InterfaceType (ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType (TypeLibTypeFlags.FDispatchable)]
	public interface IRegelwerk
	{
		/// <summary>
		/// The server finds each method by this DispId, not by its name or its place in the
		/// interface, so each number must match the id the server uses for that method.
		/// </summary>
		[DispId(0x00000011)]
		void ClearBegruendungen();
		[DispId(0x00000012)]
		void clearNurXMalBegruendungen();
		[DispId(0x00000013)]
		bool InsertBegruendung([In][MarshalAs (UnmanagedType.BStr)] string grund);
		[DispId(0x00000014)]
		bool insertNurXMalBegruendung([In][MarshalAs (UnmanagedType.BStr)] string grund);
		[DispId(0x00000015)]
		bool removeBegruendung([In][MarshalAs (UnmanagedType.BStr)] string grund);
		[DispId(0x00000016)]
		bool removeNurXMalBegruendung([In][MarshalAs (UnmanagedType.BStr)] string grund);
		/// <summary>
		/// The members from here to IsNull repeat in every interface in this file, with the same
		/// DispIds in the first three.
		/// </summary>
		[DispId(0x00010004)]
		bool CheckOut();
		[DispId(0x00010005)]
		void CheckIn();
		[DispId(0x00010006)]
		bool IsSame([In][MarshalAs (UnmanagedType.IDispatch)] object @object);
		[DispId(0x00010007)]
		bool IsRemoved();
		[DispId(0x00010008)]
		void UndoCheckOut();
		[DispId(0x00010009)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string RefAsString();
		[DispId(0x0001000A)]
		bool IsPersistent();
		[DispId(0x0001000B)]
		bool HasDBType([In][MarshalAs (UnmanagedType.BStr)] string DBTypename);
		[DispId(0x0001000C)]
		void UpdateAllObservers([Optional][MarshalAs (UnmanagedType.Struct)] object observer, [Optional][MarshalAs (UnmanagedType.Struct)] object action);
		[DispId(0x0001000D)]
		void SaveChanges();
		[DispId(0x00020002)]
		bool HasType([In][MarshalAs (UnmanagedType.BStr)] string Typename);
		[DispId(0x00020003)]
		bool IsNull();
	}
}


namespace DalraRo
{
	// Imports for IScheinDaten

	[ComImport]
	[Guid("213BF618-BD7B-11D1-9462-0040055DBCBC")]
	[InterfaceType (ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType (TypeLibTypeFlags.FDispatchable)]
	public interface IScheinDaten
	{
		[DispId(0x00010004)]
		bool CheckOut();
		[DispId(0x00010005)]
		void CheckIn();
		[DispId(0x00010006)]
		bool IsSame([In][MarshalAs (UnmanagedType.IDispatch)] object @object);
		[DispId(0x00010007)]
		bool IsRemoved();
		[DispId(0x00010008)]
		void UndoCheckOut();
		[DispId(0x00010009)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string RefAsString();
		[DispId(0x0001000A)]
		bool IsPersistent();
		[DispId(0x0001000B)]
		bool HasDBType([In][MarshalAs (UnmanagedType.BStr)] string DBTypename);
		[DispId(0x0001000C)]
		void UpdateAllObservers([Optional][MarshalAs (UnmanagedType.Struct)] object observer, [Optional][MarshalAs (UnmanagedType.Struct)] object action);
		[DispId(0x0001000D)]
		void SaveChanges();
		[DispId(0x00020002)]
		bool HasType([In][MarshalAs (UnmanagedType.BStr)] string Typename);
		[DispId(0x00020003)]
		bool IsNull();
	}
}


namespace DalraRo
{
	// Imports for ISchwangerschaft

	[ComImport]
	[Guid("674DD77F-B8C5-11D1-945B-0040055DBCBC")]
	[InterfaceType (ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType (TypeLibTypeFlags.FDispatchable)]
	public interface ISchwangerschaft
	{
		/// <summary>
		/// The date the server returns is converted to a DateTime.
		/// </summary>
		[DispId(0x0000000A)]
		DateTime ErrechneterGeburtstermin();
		[DispId(0x0000000B)]
		DateTime ErrechneterKonzeptionstermin();
		[DispId(0x0000000C)]
		DateTime GetKonzeptionstermin();
		[DispId(0x0000000D)]
		DateTime GetGeburtstermin();
		[DispId(0x0000000E)]
		void GetAktuellerStand([In] DateTime Datum, [MarshalAs (UnmanagedType.Struct)][In][Out] ref object woche, [MarshalAs (UnmanagedType.Struct)][In][Out] ref object tage);
		[DispId(0x0000000F)]
		short GetSchwangerschaftswoche([In] DateTime Datum);
		[DispId(0x00000010)]
		DateTime GetMutterschutzBeginn();
		[DispId(0x00000011)]
		DateTime GetMutterschutzEnde();
		[DispId(0x00000012)]
		DateTime GetMuster3Ab();
		/// <summary>
		/// This and GetSchwangerschaftswoche take a date and return a short, so a result above
		/// 32767 cannot be represented.
		/// </summary>
		[DispId(0x00000013)]
		short GetSchwangerschaftstage([In] DateTime Datum);
		[DispId(0x00000014)]
		void AllesAufNull();
		[DispId(0x00000015)]
		bool AlsBeendetAnzusehen([In] DateTime bezugsDatum);
		[DispId(0x00010004)]
		bool CheckOut();
		[DispId(0x00010005)]
		void CheckIn();
		[DispId(0x00010006)]
		bool IsSame([In][MarshalAs (UnmanagedType.IDispatch)] object @object);
		[DispId(0x00010007)]
		bool IsRemoved();
		[DispId(0x00010008)]
		void UndoCheckOut();
		[DispId(0x00010009)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string RefAsString();
		[DispId(0x0001000A)]
		bool IsPersistent();
		[DispId(0x0001000B)]
		bool HasDBType([In][MarshalAs (UnmanagedType.BStr)] string DBTypename);
		[DispId(0x0001000C)]
		void UpdateAllObservers([Optional][MarshalAs (UnmanagedType.Struct)] object observer, [Optional][MarshalAs (UnmanagedType.Struct)] object action);
		[DispId(0x0001000D)]
		void SaveChanges();
		[DispId(0x00020002)]
		bool HasType([In][MarshalAs (UnmanagedType.BStr)] string Typename);
		[DispId(0x00020003)]
		bool IsNull();
	}
}


namespace DalraRo
{

	// Imports for ISonstigePerson

	[ComImport]
	[Guid("67FDB209-DEE7-4963-B968-BAB3D358F21E")]
	[InterfaceType (ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType (TypeLibTypeFlags.FDispatchable)]
	public interface ISonstigePerson
	{
		/// <summary>
		/// The block shared with the other interfaces starts at 0x00020004 here, not 0x00010004, so
		/// members copied between interfaces must keep their own ids.
		/// </summary>
		[DispId(0x00010008)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string Name();
		[DispId(0x00010009)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string NameMitAlter();
		[DispId(0x0001000A)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string NameMitDatum();
		/// <summary>
		/// format is optional; a C# caller that leaves it out passes null.
		/// </summary>
		[DispId(0x0001000B)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string AsString([Optional][In][MarshalAs (UnmanagedType.BStr)] string format);
		/// <summary>
		/// The argument is passed as a person interface pointer rather than as IDispatch.
		/// </summary>
		[DispId(0x0001000C)]
		bool insertBeziehung([In][MarshalAs (UnmanagedType.Interface)] person person);
		[DispId(0x0001000D)]
		bool removeBeziehung([In][MarshalAs (UnmanagedType.Interface)] person person);
		[DispId(0x00020004)]
		bool CheckOut();
		[DispId(0x00020005)]
		void CheckIn();
		[DispId(0x00020006)]
		bool IsSame([In][MarshalAs (UnmanagedType.IDispatch)] object @object);
		[DispId(0x00020007)]
		bool IsRemoved();
		[DispId(0x00020008)]
		void UndoCheckOut();
		[DispId(0x00020009)]
		[return: MarshalAs (UnmanagedType.BStr)]
		string RefAsString();
		[DispId(0x0002000A)]
		bool IsPersistent();
		[DispId(0x0002000B)]
		bool HasDBType([In][MarshalAs (UnmanagedType.BStr)] string DBTypename);
		[DispId(0x0002000C)]
		void UpdateAllObservers([Optional][MarshalAs (UnmanagedType.Struct)] object observer, [Optional][MarshalAs (UnmanagedType.Struct)] object action);
		[DispId(0x0002000D)]
		void SaveChanges();
		/// <summary>
		/// Here HasType and IsNull carry 0x0003 ids, where the other interfaces use 0x0002.
		/// </summary>
		[DispId(0x00030002)]
		bool HasType([In][MarshalAs (UnmanagedType.BStr)] string Typename);
		[DispId(0x00030003)]
		bool IsNull();
	}
}
