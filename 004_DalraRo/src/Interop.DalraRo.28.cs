/*
 * Exposes five creatable COM classes from the DalraRo type library so that managed code can create
 * them with new and call their members. No member has a managed body. Every method is extern and
 * implemented by the runtime, which forwards each call to the underlying COM object and marshals
 * arguments as the attributes specify: strings as BSTRs, objects as interface pointers, IDispatch
 * or VARIANTs. Inputs are strings, 16-bit integers or other COM objects, and results come back as
 * bools, BSTRs, a StringList or Scripting.Dictionary instances. Nothing is kept on the managed
 * side, so any state the calls share lives in the COM objects.
 */
namespace DalraRo
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// The Guid is the CLSID that new uses to activate the COM object, so changing it breaks
	/// creation. ClassInterfaceType.None means no class interface is generated, and callers reach
	/// the members through IKVSpezifikation or KVSpezifikation. From dispatch id 9 on, the lookups
	/// come in pairs: one form takes the two short keys ktg and ktug, and the other takes a
	/// Krankenkasse object. Both forms return a Scripting.Dictionary.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("E8C0D073-555E-48EF-8261-B62EBF733DAB")]
	[ComImport]
	public class KVSpezifikationClass : IKVSpezifikation, KVSpezifikation
	{
		/// <summary>
		/// The result arrives as a StringList interface pointer wrapped in a managed proxy.
		/// Dispatch id 6 must match the type library, or late-bound callers that invoke by id would
		/// reach a different member.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern StringList PseudoGNRnAsStringVector();

		/// <summary>
		/// kennzeichen is sent as a BSTR and, being In only, is not marshalled back; the answer is
		/// a plain bool.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsLeistungkennzeichenErlaubt([MarshalAs(UnmanagedType.BStr), In] string kennzeichen);

		/// <summary>
		/// The get_ prefix is how C# presents a COM property that takes arguments. Here those
		/// arguments are two 16-bit keys, so only values from -32768 to 32767 can be passed.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_PersKreisUntersKat([In] short ktg, [In] short ktug);

		/// <summary>
		/// Counterpart of get_PersKreisUntersKat that takes a Krankenkasse interface pointer
		/// instead of ktg and ktug. How the two forms relate is decided inside the COM object, not
		/// by this wrapper.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_PersKreisUntersKatFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		/// <summary>
		/// Another ktg/ktug-keyed property returning a Scripting.Dictionary; it pairs with
		/// get_ZusatzAng4124FromKasse under dispatch id 12.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZusatzAng4124([In] short ktg, [In] short ktug);

		[DispId(12)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZusatzAng4124FromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		/// <summary>
		/// Keyed by ktg and ktug like the other short-keyed properties; the matching Krankenkasse
		/// form is get_AbrInfoSKTFromKasse under dispatch id 14.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_AbrInfoSKT([In] short ktg, [In] short ktug);

		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_AbrInfoSKTFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		/// <summary>
		/// The short-keyed and Krankenkasse-keyed forms of this property take consecutive dispatch
		/// ids, 15 and 16, the same layout as the pairs above.
		/// </summary>
		[DispId(15)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_NichtZulSatzArten([In] short ktg, [In] short ktug);

		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_NichtZulSatzArtenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		/// <summary>
		/// Paired with get_NichtZulVersArtenFromKasse; only the dispatch id and key type differ
		/// between the two declarations.
		/// </summary>
		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_NichtZulVersArten([In] short ktg, [In] short ktug);

		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_NichtZulVersArtenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		/// <summary>
		/// Short-keyed member of the get_ZulSatzArten pair; both members of the pair return a
		/// Scripting.Dictionary.
		/// </summary>
		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZulSatzArten([In] short ktg, [In] short ktug);

		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZulSatzArtenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		/// <summary>
		/// Dispatch ids 21 and 22 belong to this pair; a late-bound caller invoking by id must use
		/// the matching one.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZulVersArten([In] short ktg, [In] short ktug);

		[DispId(22)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZulVersArtenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		/// <summary>
		/// Takes ktg and ktug; its Krankenkasse counterpart below is spelled
		/// get_ZulScheinuntergruppenFromKasse, so callers must use each name exactly as declared.
		/// </summary>
		[DispId(23)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZulScheinuntergruppe([In] short ktg, [In] short ktug);

		/// <summary>
		/// Last of the Krankenkasse-keyed properties; kasse is passed as an interface pointer, so
		/// it must be a COM object implementing Krankenkasse.
		/// </summary>
		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern Scripting.Dictionary get_ZulScheinuntergruppenFromKasse([MarshalAs(UnmanagedType.Interface), In] Krankenkasse kasse);

		// Prueft, ob das Objekt einen bestimmten Anwendungstypen besitzt.
		[DispId(65538)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
		// Prueft, ob es sich um ein Nullobjekt handelt.
		[DispId(65539)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Creatable COM class activated by its own CLSID, with members reached through IKVZulassung or
	/// KVZulassung. Its members cover CheckOut, CheckIn and UndoCheckOut, identity and state
	/// queries, observer notification and SaveChanges.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("8336E699-EBF1-476F-AFDE-0497EC5A1401")]
	[ComImport]
	public class KVZulassungClass : IKVZulassung, KVZulassung
	{
		/// <summary>
		/// Of CheckOut, CheckIn and UndoCheckOut, only CheckOut declares a result, so its bool is
		/// the one value a caller can test through these signatures.
		/// </summary>
		[DispId(65540)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool CheckOut();

		/// <summary>
		/// Declared void, so through this signature the caller gets no result value back.
		/// </summary>
		[DispId(65541)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void CheckIn();

		/// <summary>
		/// The argument is marshalled as IDispatch, so it must be an object the COM side can
		/// receive through IDispatch. The @ prefix is needed only because object is a C# keyword.
		/// </summary>
		[DispId(65542)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

		/// <summary>
		/// Returns a bool; no arguments cross the boundary.
		/// </summary>
		[DispId(65543)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsRemoved();

		[DispId(65544)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void UndoCheckOut();

		/// <summary>
		/// The returned BSTR is converted into a managed string.
		/// </summary>
		[DispId(65545)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		/// <summary>
		/// Returns a bool; takes no arguments.
		/// </summary>
		[DispId(65546)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsPersistent();

		/// <summary>
		/// DBTypename goes out as an In-only BSTR, the same marshalling HasType uses for Typename.
		/// </summary>
		[DispId(65547)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

		/// <summary>
		/// Both parameters are VARIANTs marked Optional, so C# callers may leave them out. An
		/// omitted argument is passed as Type.Missing, which reaches COM as a missing-parameter
		/// VARIANT rather than as null.
		/// </summary>
		[DispId(65548)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [MarshalAs(UnmanagedType.Struct), Optional, In] object action);

		/// <summary>
		/// Declared void, so any result of the save is not returned through this signature.
		/// </summary>
		[DispId(65549)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SaveChanges();

		// Prueft, ob das Objekt einen bestimmten Anwendungstypen besitzt.
		[DispId(131074)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
		// Prueft, ob es sich um ein Nullobjekt handelt.
		[DispId(131075)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Creatable COM class reached through IKVZulassungsManager or KVZulassungsManager. Its only
	/// member of its own is a single existence query.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("D7D299CD-8E46-400F-96A0-DF153F583388")]
	[ComImport]
	public class KVZulassungsManagerClass : IKVZulassungsManager, KVZulassungsManager
	{
		/// <summary>
		/// kvnumstr is passed as a BSTR text value, not a number, so any parsing or format checking
		/// happens inside the COM object.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool ExistsKVZulassung([MarshalAs(UnmanagedType.BStr), In] string kvnumstr);

		// Prueft, ob das Objekt einen bestimmten Anwendungstypen besitzt.
		[DispId(65538)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
		// Prueft, ob es sich um ein Nullobjekt handelt.
		[DispId(65539)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Creatable COM class reached through IKarteiAbrechnungsEintrag or KarteiAbrechnungsEintrag.
	/// Its own insert and remove members come first, followed by the same members as
	/// KarteiBildEintragClass under the same dispatch ids.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("ABA33CA7-302A-11D2-95F4-00400564C3EC")]
	[ComImport]
	public class KarteiAbrechnungsEintragClass : IKarteiAbrechnungsEintrag, KarteiAbrechnungsEintrag
	{
		/// <summary>
		/// All three insert methods take the number as a BSTR and return nothing. They differ only
		/// in which COM member, dispatch id 7, 8 or 9, is invoked.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void insertGebuehrennummerEBM([MarshalAs(UnmanagedType.BStr), In] string ziffer);

		/// <summary>
		/// Same signature as insertGebuehrennummerEBM, reached through dispatch id 8.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void insertGebuehrennummerGOAE96([MarshalAs(UnmanagedType.BStr), In] string ziffer);

		/// <summary>
		/// Same signature again, reached through dispatch id 9.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void insertGebuehrennummerGOAE88([MarshalAs(UnmanagedType.BStr), In] string ziffer);

		/// <summary>
		/// The index is a 16-bit short, so positions above 32767 cannot be addressed. The bool
		/// result is the caller's only indication of what the removal did.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool removeGebuehrennummerAt([In] short index);

		/// <summary>
		/// Returns a BSTR converted into a managed string, under the same dispatch id as AsString
		/// in KarteiBildEintragClass.
		/// </summary>
		[DispId(65540)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string AsString();

		/// <summary>
		/// Returns a bool; no arguments.
		/// </summary>
		[DispId(65541)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsEmpty();

		/// <summary>
		/// The same member names carry different dispatch ids in different classes; for example,
		/// CheckOut is 65540 in KVZulassungClass but 131076 here. Late-bound code must therefore
		/// look ids up per class rather than reuse them.
		/// </summary>
		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void CheckIn();

		[DispId(131078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

		[DispId(131079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void UndoCheckOut();

		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

		/// <summary>
		/// Same optional VARIANT parameters as in KVZulassungClass, but invoked under dispatch id
		/// 131084.
		/// </summary>
		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [MarshalAs(UnmanagedType.Struct), Optional, In] object action);

		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SaveChanges();

		// Prueft, ob das Objekt einen bestimmten Anwendungstypen besitzt.
		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
		// Prueft, ob es sich um ein Nullobjekt handelt.
		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsNull();
	}

	/// <summary>
	/// Creatable COM class reached through IKarteiBildEintrag or KarteiBildEintrag. It declares the
	/// same members as KarteiAbrechnungsEintragClass, with identical dispatch ids, except for the
	/// four insert and remove methods.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("F85FD688-95BD-11D3-9782-00400564C3EC")]
	[ComImport]
	public class KarteiBildEintragClass : IKarteiBildEintrag, KarteiBildEintrag
	{
		/// <summary>
		/// Dispatch id 65540 here names AsString, while in KVZulassungClass the same id names
		/// CheckOut, so an id is only meaningful for the class it belongs to.
		/// </summary>
		[DispId(65540)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string AsString();

		[DispId(65541)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsEmpty();

		/// <summary>
		/// Returns a bool, whereas CheckIn and UndoCheckOut below are declared void.
		/// </summary>
		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void CheckIn();

		[DispId(131078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

		[DispId(131079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void UndoCheckOut();

		/// <summary>
		/// The returned BSTR is converted into a managed string.
		/// </summary>
		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

		/// <summary>
		/// Omitted arguments reach the COM object as missing-parameter VARIANTs, as in the other
		/// classes.
		/// </summary>
		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [MarshalAs(UnmanagedType.Struct), Optional, In] object action);

		/// <summary>
		/// Last member before the type-check pair; it takes no arguments and returns nothing.
		/// </summary>
		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SaveChanges();

		// Prueft, ob das Objekt einen bestimmten Anwendungstypen besitzt.
		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);
		// Prueft, ob es sich um ein Nullobjekt handelt.
		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern bool IsNull();
	}
}
