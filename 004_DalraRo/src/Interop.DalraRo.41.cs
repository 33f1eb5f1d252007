/*
 * Declares managed wrappers for five COM classes so .NET code can create them and call into them.
 * Each class is a ComImport type whose Guid the runtime uses as the CLSID when the wrapper is
 * constructed with new. No member has a managed body: every method is extern and marked
 * InternalCall, so the runtime forwards each call to the COM object through the interfaces the
 * class lists. Strings cross the boundary as BSTRs, loose objects as IDispatch or VARIANT, and
 * TMScript and DalraRo types as COM interface pointers. With ClassInterfaceType.None no class
 * interface of its own is generated, so the listed interfaces carry every member.
 */
namespace DalraRo
{

	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using TMScript;
	
	/// <summary>
	/// The Guid must equal the CLSID registered for the COM class, because constructing the wrapper
	/// creates the object from it. If that CLSID is not registered, construction fails with a
	/// COMException. TypeLibType 0x2 is the FCanCreate value of TypeLibTypeFlags.
	/// </summary>
	[Guid("04710eed-4fa0-4888-ad44-0f23b975e67c")]
	[TypeLibType((short) 0x2)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class UnbestimmteKrankenkasseClass : DalraRo.IUnbestimmteKrankenkasse,UnbestimmteKrankenkasse
	{
		/// <summary>
		/// Each DispId must stay paired with its member, because late-bound callers invoke by id.
		/// The Krankenkasse members use 7 to 21, the check-out block uses 131076 to 131085, and
		/// HasType and IsNull use 196610 and 196611.
		/// </summary>
		[DispId(7)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ClearUnzulaesssigeKVBereiche();
		/// <summary>
		/// KVBereich is a 16-bit short, so a caller holding an int must narrow it to the range
		/// -32768..32767 before the call. The bool result, like every bool in these COM signatures,
		/// crosses the boundary as a VARIANT_BOOL by default.
		/// </summary>
		[DispId(8)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool InsertUnzulaessigerKVBereich([In] short KVBereich);
		[DispId(9)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool RemoveUnzulaessigerKVBereich([In] short KVBereich);
		[DispId(10)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ClearIKMitGueltigkeit();
		[DispId(11)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void ClearKTUGMitGueltigkeit();
		/// <summary>
		/// suchIK is marshaled as a BSTR. A .NET null string becomes a null BSTR, and how that is
		/// treated depends on the COM object.
		/// </summary>
		[DispId(12)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasIK([In, MarshalAs(UnmanagedType.BStr)] string suchIK);
		[DispId(13)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasKTUG([In] short ktug);
		/// <summary>
		/// This indexed property getter is emitted as a SpecialName method, because C# cannot
		/// declare indexed properties. Callers therefore write get_KTUGMitGueltigkeit(ktug) as a
		/// plain call. The returned PropertySet arrives as an interface pointer wrapped in a
		/// runtime callable wrapper.
		/// </summary>
		[DispId(21)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		public virtual extern TMScript.PropertySet get_KTUGMitGueltigkeit([In] short suchKTUG);
		[DispId(14)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsZulaessigFuerKVBereich([In] short KVBereich);
		[DispId(15)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsBundesweitZulaessig();
		[DispId(16)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool RemoveIKMitGueltigkeit([In, MarshalAs(UnmanagedType.BStr)] string ikString);
		/// <summary>
		/// firstQuart and lastQuart are [Optional] with no default value, so a C# call that leaves
		/// them out passes default(int). For example, InsertKTUGMitGueltigkeit(5, name) sends 5,
		/// name, 0, 0. The meaning of 0 is decided by the COM object.
		/// </summary>
		[DispId(17)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool InsertKTUGMitGueltigkeit([In] short ktug, [In, MarshalAs(UnmanagedType.BStr)] string kassenname, [In, Optional] int firstQuart, [In, Optional] int lastQuart);
		[DispId(18)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool RemoveKTUGMitGueltigkeit([In] short suchKTUG);
		/// <summary>
		/// The same rule for omitted quarters applies here: InsertIKMitGueltigkeit(ik) sends ik, 0,
		/// 0.
		/// </summary>
		[DispId(19)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool InsertIKMitGueltigkeit([In, MarshalAs(UnmanagedType.BStr)] string ikString, [In, Optional] int firstQuart, [In, Optional] int lastQuart);
		/// <summary>
		/// CheckOut returns a bool while CheckIn and UndoCheckOut return nothing. Any ordering
		/// between these calls is enforced by the COM object, not by this wrapper.
		/// </summary>
		[DispId(131076)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckOut();
		[DispId(131077)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void CheckIn();
		/// <summary>
		/// The argument is marshaled as IDispatch, so the object passed must be able to supply an
		/// IDispatch pointer, such as another COM wrapper or a COM-visible managed object.
		/// </summary>
		[DispId(131078)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
		[DispId(131079)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsRemoved();
		[DispId(131080)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UndoCheckOut();
		/// <summary>
		/// The returned BSTR is converted to a .NET string, and the marshaler frees the native BSTR
		/// after the copy.
		/// </summary>
		[DispId(131081)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern string RefAsString();
		[DispId(131082)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsPersistent();
		[DispId(131083)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
		/// <summary>
		/// Both parameters are object values marshaled as VARIANT (UnmanagedType.Struct). If a C#
		/// caller leaves either out, it arrives as Type.Missing. The marshaler sends that as a
		/// VT_ERROR VARIANT carrying DISP_E_PARAMNOTFOUND, the COM signal for a missing optional
		/// argument.
		/// </summary>
		[DispId(131084)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UpdateAllObservers([In, MarshalAs(UnmanagedType.Struct), Optional] object observer, [In, MarshalAs(UnmanagedType.Struct), Optional] object action);
		[DispId(131085)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SaveChanges();
		[DispId(196610)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(196611)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}
	
}

namespace DalraRo
{

	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using TMScript;
	
	/// <summary>
	/// This is the same construction rule with a different CLSID, so the Guid must match the
	/// registered user manager class.
	/// </summary>
	[Guid("93350a8b-f181-11d2-96d9-00400564c3ec")]
	[TypeLibType((short) 0x2)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class UserManagerClass : DalraRo.IUserManager,UserManager
	{
		/// <summary>
		/// praxisarzt is an optional interface parameter with no default. A C# call that leaves it
		/// out passes null, which is marshaled as a null interface pointer. showMsg crosses the
		/// boundary as a VARIANT_BOOL.
		/// </summary>
		[DispId(1)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasUserRight([In, MarshalAs(UnmanagedType.BStr)] string userright, [In] bool showMsg, [In, Optional, MarshalAs(UnmanagedType.Interface)] DalraRo.praxisarzt praxisarzt);
		[DispId(2)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool PromptForPasswordOfTheDay();
		[DispId(3)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool PromptForMagicPassword();
		[DispId(4)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool PromptForReenterPassword();
		[DispId(5)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool PromptForPraxisPasswordOfTheDay();
		[DispId(6)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasAccessTo([In, MarshalAs(UnmanagedType.IDispatch)] object fall);
		[DispId(7)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IstWerbungAbgeschaltet();
		[DispId(8)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool WerbungAbschalten([In, MarshalAs(UnmanagedType.BStr)] string schluessel);
		[DispId(9)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IstImpfDocFreigeschaltet();
		[DispId(10)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool ImpfDocFreischalten([In, MarshalAs(UnmanagedType.BStr)] string schluessel);
		[DispId(11)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IstBdtExportFreigeschaltet();
		[DispId(12)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool BDTGesamtexportFreischalten([In, MarshalAs(UnmanagedType.BStr)] string schluessel);
		[DispId(13)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IstProgrammlizenzGekuendigt();
		/// <summary>
		/// The result is marshaled as IDispatch and surfaces as a plain object. Its members can be
		/// reached only by late binding (dynamic or reflection) or by casting to a known interface.
		/// A null pointer comes back as null.
		/// </summary>
		[DispId(14)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern object AktuellGueltigeLizenzschluessel([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);
		/// <summary>
		/// Both arguments are strings, in the order schluesselart then lizenzschluessel. Swapping
		/// them still compiles, so the order has to be checked by hand.
		/// </summary>
		[DispId(15)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool LizenzschluesselEintragen([In, MarshalAs(UnmanagedType.BStr)] string schluesselart, [In, MarshalAs(UnmanagedType.BStr)] string lizenzschluessel);
		[DispId(16)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IstLizenzschluesselGueltig([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);
		[DispId(17)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IstLizenzGekuendigt([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);
		[DispId(18)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IstLizenzschluesselartGueltig([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);
		/// <summary>
		/// HasType and IsNull use DispIds 65538 and 65539 here, unlike the 196610 and 196611 used
		/// on UnbestimmteKrankenkasseClass.
		/// </summary>
		[DispId(65538)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(65539)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}
	
}

namespace DalraRo
{

	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using TMScript;
	
	/// <summary>
	/// This wrapper is created from its own CLSID. It exposes checks that take DalraRo case and
	/// patient objects as COM interface pointers.
	/// </summary>
	[Guid("f28ec9c5-b470-4d24-81b3-0b56f2b489bb")]
	[TypeLibType((short) 0x2)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class VeraxManagerClass : DalraRo.IVeraxManager,VeraxManager
	{
		/// <summary>
		/// kassenfall is marshaled as an interface pointer, so the argument must be a
		/// Kassenbehandlungsfall obtained through this interop layer.
		/// </summary>
		[DispId(2)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckVersicherungFromFall([In, MarshalAs(UnmanagedType.Interface)] DalraRo.Kassenbehandlungsfall kassenfall);
		[DispId(3)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckBefreiungFromFall([In, MarshalAs(UnmanagedType.Interface)] DalraRo.Kassenbehandlungsfall kassenfall);
		/// <summary>
		/// The result is a 16-bit short marshaled as I2, unlike the bool results of the two
		/// Fall-based checks. vkGueltigBis is a DateTime, which COM interop passes by default as an
		/// OLE Automation DATE.
		/// </summary>
		[DispId(4)]
		[return: MarshalAs(UnmanagedType.I2)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern short CheckVersicherung([In, MarshalAs(UnmanagedType.BStr)] string ik, [In, MarshalAs(UnmanagedType.BStr)] string versnr, [In] System.DateTime vkGueltigBis, [In, MarshalAs(UnmanagedType.Interface)] DalraRo.Patient Patient);
		[DispId(65538)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(65539)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}
	
}

namespace DalraRo
{

	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using TMScript;
	
	/// <summary>
	/// Clear has DispId 10, the check-out block runs from 65540 to 65549, and HasType and IsNull
	/// are 131074 and 131075. The same member names therefore carry different ids than on
	/// UnbestimmteKrankenkasseClass, where CheckOut is 131076 but here it is 65540. Ids cannot be
	/// copied from one wrapper to another.
	/// </summary>
	[Guid("fbe49eff-890d-41b4-893f-f24cca67072d")]
	[TypeLibType((short) 0x2)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class VeraxStatistikClass : DalraRo.IVeraxStatistik,VeraxStatistik
	{
		[DispId(10)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void Clear();
		[DispId(65540)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool CheckOut();
		[DispId(65541)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void CheckIn();
		[DispId(65542)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);
		[DispId(65543)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsRemoved();
		[DispId(65544)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UndoCheckOut();
		[DispId(65545)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern string RefAsString();
		[DispId(65546)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsPersistent();
		[DispId(65547)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);
		/// <summary>
		/// The omitted-argument rule is the same as on UnbestimmteKrankenkasseClass. Parameters
		/// left out arrive as Type.Missing inside a VARIANT.
		/// </summary>
		[DispId(65548)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void UpdateAllObservers([In, MarshalAs(UnmanagedType.Struct), Optional] object observer, [In, MarshalAs(UnmanagedType.Struct), Optional] object action);
		[DispId(65549)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void SaveChanges();
		[DispId(131074)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(131075)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}
	
}

namespace DalraRo
{

	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using TMScript;
	
	/// <summary>
	/// This wrapper is created from its own CLSID. It exposes selections as TMScript.PropertyVector
	/// and per-entry data through int-indexed getters.
	/// </summary>
	[Guid("46a4c837-deba-4c4f-add5-5b39c2c0ab9b")]
	[TypeLibType((short) 0x2)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class VerordneteLangrezepteClass : DalraRo.IVerordneteLangrezepte,VerordneteLangrezepte
	{
		/// <summary>
		/// The result arrives as a PropertyVector interface pointer. AuswahlMax differs only in
		/// taking the int anzahl.
		/// </summary>
		[DispId(3)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern TMScript.PropertyVector Auswahl();
		[DispId(4)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern TMScript.PropertyVector AuswahlMax([In] int anzahl);
		/// <summary>
		/// Like get_Name below, this is a SpecialName indexed getter that is called as
		/// get_Dosis(index). The returned BSTR is copied into a .NET string.
		/// </summary>
		[DispId(6)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		public virtual extern string get_Dosis([In] int index);
		[DispId(7)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		public virtual extern string get_Name([In] int index);
		/// <summary>
		/// This getter takes two indices: the entry index and zeitpunktIndex. The COM DATE value is
		/// converted back to a DateTime.
		/// </summary>
		[DispId(8)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		public virtual extern System.DateTime get_VerordnungsZeitpunkt([In] int index, [In] int zeitpunktIndex);
		/// <summary>
		/// This getter takes the same first index as get_VerordnungsZeitpunkt, so both can be
		/// called for one entry.
		/// </summary>
		[DispId(9)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		public virtual extern int get_CountOfVerordnungszeitpunkte([In] int index);
		/// <summary>
		/// HasType and IsNull use 65538 and 65539, the same ids as on UserManagerClass and
		/// VeraxManagerClass.
		/// </summary>
		[DispId(65538)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
		[DispId(65539)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool IsNull();
	}
	
}
