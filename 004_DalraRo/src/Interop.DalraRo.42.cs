/*
 * Declares four runtime-callable wrapper classes that let managed code create COM objects
 * registered under the GUIDs shown here and call into them. None of the classes has a managed
 * body: every member is extern with InternalCall, so the runtime hands each call to the COM object
 * behind the instance. Strings are marshaled as BSTR, and object arguments as VARIANT or
 * IDispatch. All four classes share a block of twelve members, from CheckOut to IsNull. Two
 * classes add attribute members, and ZiffernkettenmakroClass adds CheckMakroSyntax. No fields are
 * declared, so all state lives in the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace DalraRo
{
	/// <summary>
	/// Creating an instance with new activates the COM class whose CLSID is the Guid above.
	/// ClassInterface value 0 (None) means no extra class interface is generated, so the members
	/// are reached through IZiffernkettenmakro and Ziffernkettenmakro. TypeLibType value 2 marks
	/// the coclass as creatable.
	/// </summary>
	[ComImport]
	[ClassInterface((short)0)]
	[Guid("B9641BE6-80F2-4B45-82C0-434A710EB98B")]
	[TypeLibType((short)2)]
	public class ZiffernkettenmakroClass : IZiffernkettenmakro, Ziffernkettenmakro
	{
		/// <summary>
		/// makroStr is passed as a BSTR, and the bool comes back from the COM object. The syntax
		/// rules are applied there, not in managed code.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckMakroSyntax([MarshalAs(UnmanagedType.BStr)] string makroStr);

		/// <summary>
		/// The shared members have DispIds from 131076 upward here, in ZusatzinhalteClass and in
		/// behandlungsZusatzdatenClass, but from 65540 upward in ZusatzdatenClass. Late-bound
		/// callers must therefore take the ID from the class they hold. For example, CheckOut is
		/// 131076 here but 65540 in ZusatzdatenClass.
		/// </summary>
		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void CheckIn();

		/// <summary>
		/// The argument is marshaled as an IDispatch pointer, so it must be an object that can be
		/// exposed to COM that way. The comparison itself runs inside the COM object.
		/// </summary>
		[DispId(131078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[DispId(131079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UndoCheckOut();

		/// <summary>
		/// The returned BSTR is converted to a managed string on the way back.
		/// </summary>
		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Both arguments are optional and cross as VARIANTs, so callers may omit either one or
		/// both.
		/// </summary>
		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SaveChanges();

		/// <summary>
		/// The IDs jump from 131085 to 196610 here, so DispIds cannot be inferred by counting
		/// members in declaration order.
		/// </summary>
		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Has the same shape as ZiffernkettenmakroClass without CheckMakroSyntax, plus three attribute
	/// members. Its IDs are numbered lower: 5, 6 and 8, then 65540 upward for the shared block. As
	/// a result, none of its shared members match the IDs used by the other three classes.
	/// </summary>
	[ComImport]
	[ClassInterface((short)0)]
	[TypeLibType((short)2)]
	[Guid("10185775-2164-42CC-8E5B-E284D5613472")]
	public class ZusatzdatenClass : IZusatzdaten, Zusatzdaten
	{
		/// <summary>
		/// The name is passed as a BSTR, and the COM object answers whether it holds that
		/// attribute.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HatAttribut([MarshalAs(UnmanagedType.BStr)] string Name);

		/// <summary>
		/// SpecialName marks this as the getter of an indexed property AttributName, read with an
		/// int index.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_AttributName(int index);

		/// <summary>
		/// index is passed as a VARIANT, so unlike get_AttributName the marshaling does not
		/// restrict it to an int.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void EntferneAttribut([MarshalAs(UnmanagedType.Struct)] object index);

		[DispId(65540)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckOut();

		[DispId(65541)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void CheckIn();

		[DispId(65542)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[DispId(65543)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsRemoved();

		[DispId(65544)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UndoCheckOut();

		/// <summary>
		/// The same member as RefAsString in the other classes, but here under 65545 rather than
		/// 131081.
		/// </summary>
		[DispId(65545)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[DispId(65546)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsPersistent();

		/// <summary>
		/// The database type name goes across as a BSTR, and the bool answer comes from the COM
		/// object.
		/// </summary>
		[DispId(65547)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		[DispId(65548)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(65549)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SaveChanges();

		[DispId(131074)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		/// <summary>
		/// IsNull is 131075 in this class and 196611 in the other three.
		/// </summary>
		[DispId(131075)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Carries only the shared block of members, with exactly the same DispIds as
	/// ZiffernkettenmakroClass. IDs copied from that class therefore apply here unchanged.
	/// </summary>
	[ComImport]
	[TypeLibType((short)2)]
	[ClassInterface((short)0)]
	[Guid("B5EE364D-69BE-44D4-99CE-38E5C1AE2A5B")]
	public class ZusatzinhalteClass : IZusatzinhalte, Zusatzinhalte
	{
		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void CheckIn();

		[DispId(131078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[DispId(131079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UndoCheckOut();

		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SaveChanges();

		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Has the same three attribute members as ZusatzdatenClass, but under 65541, 65544 and 65542
	/// instead of 5, 8 and 6. Its shared block uses 131076 upward like ZiffernkettenmakroClass, so
	/// neither set of IDs can be copied from ZusatzdatenClass.
	/// </summary>
	[ComImport]
	[Guid("F6F5CC5F-6558-4EA7-ADD9-7E9134146091")]
	[TypeLibType((short)2)]
	[ClassInterface((short)0)]
	public class behandlungsZusatzdatenClass : IBehandlungsZusatzdaten, behandlungsZusatzdaten
	{
		[DispId(65541)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HatAttribut([MarshalAs(UnmanagedType.BStr)] string Name);

		/// <summary>
		/// Also the getter of the indexed AttributName property. Its DispId, 65544, differs from
		/// the 8 used for the same getter in ZusatzdatenClass.
		/// </summary>
		[DispId(65544)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_AttributName(int index);

		/// <summary>
		/// index again crosses as a VARIANT rather than as a typed int.
		/// </summary>
		[DispId(65542)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void EntferneAttribut([MarshalAs(UnmanagedType.Struct)] object index);

		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void CheckIn();

		[DispId(131078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[DispId(131079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UndoCheckOut();

		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// observer and action are optional VARIANTs, as in the other three classes, so the call
		/// can be made with no arguments.
		/// </summary>
		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SaveChanges();

		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		/// <summary>
		/// Matches IsNull in ZiffernkettenmakroClass and ZusatzinhalteClass at 196611. A caller
		/// switching between those classes and this one can keep this ID.
		/// </summary>
		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}
}
