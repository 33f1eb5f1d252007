/*
 * Exposes a COM class to .NET so managed code can create it with new and call it, while every
 * member body is supplied by the COM object at run time. The members fall into four bands of
 * dispatch ids. The first holds Clear, Create and InsertNew calls, the two InsertNew calls
 * returning new child COM objects. The second reads and writes paired type and content strings by
 * index. The third and fourth hold the check-out, identity, persistence, observer and type-test
 * calls that the other classes in this namespace also carry. Strings cross the boundary as BSTRs
 * and bool results as VARIANT_BOOL values.
 */
namespace DalraRo
{

	/// <summary>
	/// ComImport together with the Guid makes new EBM2000ZifferClass() ask COM for an instance of
	/// the class registered under that CLSID, and the call throws a COMException if no such class
	/// is registered on the machine. TypeLibType 2 is the FCanCreate flag. ClassInterface 0 is
	/// ClassInterfaceType.None, so no class interface is produced and COM clients reach the members
	/// through the interfaces the class lists.
	/// </summary>
	[global::System.Runtime.InteropServices.ComImportAttribute()]
	[global::System.Runtime.InteropServices.GuidAttribute("A1EB902C-FCBD-4104-B00C-5084ADF589AB")]
	[global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
	[global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
	public class EBM2000ZifferClass : IEBM2000Ziffer, EBM2000Ziffer
	{
		
		/// <summary>
		/// extern with InternalCall leaves the body to the runtime, which forwards the call to the
		/// COM object, and PreserveSig keeps the signature exactly as declared. Ids 26 to 35 run in
		/// order through the ten Clear, Create and InsertNew members, so a member added here needs
		/// the id the COM server gives it rather than the next free number.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(26)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void ClearPruefzeit();
		
		/// <summary>
		/// Like the other Clear calls in this band, it takes no argument and returns nothing, so
		/// the caller gets no count or flag back to tell what was cleared.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(27)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void ClearBedingung();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(28)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void ClearRegel();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(29)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void ClearLeistungsbewertungen();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(30)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void ClearZeitbedarfliste();
		
		/// <summary>
		/// The three Create calls at ids 31 to 33 return void, so nothing created here is handed
		/// back to managed code, unlike the InsertNew calls below.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(31)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void CreateBedingung();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(32)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void CreatePruefzeit();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(33)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void CreateRegel();
		
		/// <summary>
		/// The result comes back as a COM interface pointer (UnmanagedType.Interface), which the
		/// runtime wraps in a runtime callable wrapper typed as EBM2000Leistungsbewertung; the COM
		/// object stays alive while that wrapper holds its reference.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(34)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern global::DalraRo.EBM2000Leistungsbewertung InsertNewLeistungsbewertung();
		
		/// <summary>
		/// Same marshalling as InsertNewLeistungsbewertung, here yielding an EBM2000Zeitbedarf
		/// wrapper; id 35 closes the first band.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(35)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern global::DalraRo.EBM2000Zeitbedarf InsertNewZeitbedarf();
		
		/// <summary>
		/// Opens the second band, ids 65540 to 65545, shared by the Wunschzusatz members. The index
		/// here is an int, wider than the short index taken by Wunschzusatz, WunschzusatzTyp and
		/// WunschzusatzInhalt below.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65540)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool removeAtWunschzusatz(int index);
		
		/// <summary>
		/// Both strings are marshalled as BSTRs, so a null C# string reaches the server as a null
		/// BSTR; the bool is the server's VARIANT_BOOL answer converted to a managed bool.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65541)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool InsertWunschzusatz([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string zusatzTyp, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string zusatzInhalt);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65542)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void ClearWunschzusatzTypenInhalte();
		
		/// <summary>
		/// zeroBasedIndex is a 16-bit short, so an int index needs a cast; in an unchecked context
		/// (short)40000 wraps to -25536, so any range check belongs before the cast, not after it.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65543)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool Wunschzusatz(short zeroBasedIndex, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string zusatzTyp, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string zusatzInhalt);
		
		/// <summary>
		/// The marshaler copies the returned BSTR into a managed string and frees the BSTR, so the
		/// caller owns nothing unmanaged; a null BSTR arrives as null.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65544)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string WunschzusatzTyp(short zeroBasedIndex);
		
		/// <summary>
		/// Takes the same short index as WunschzusatzTyp and returns its BSTR the same way, copied
		/// into a managed string.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65545)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string WunschzusatzInhalt(short zeroBasedIndex);
		
		/// <summary>
		/// Opens the third band, ids 196612 to 196621. The same member names sit in the other
		/// classes of this namespace under other ids (CheckOut is 65540 in EBMZeitprofilClass and
		/// 131076 in EMailAdresseClass), so ids cannot be copied from one class to another.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(196612)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool CheckOut();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(196613)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void CheckIn();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(196614)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsSame([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(196615)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsRemoved();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(196616)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void UndoCheckOut();
		
		/// <summary>
		/// The reference text comes back as a BSTR that the marshaler turns into a managed string
		/// and then frees.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(196617)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string RefAsString();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(196618)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsPersistent();
		
		/// <summary>
		/// DBTypename is passed as a BSTR and the server's VARIANT_BOOL answer is converted to
		/// bool; HasType in the last band takes its name the same way.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(196619)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasDBType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
		
		/// <summary>
		/// Both parameters carry Optional and marshal as VARIANTs (UnmanagedType.Struct on object),
		/// so COM callers may leave either out and the server receives whatever VARIANT the
		/// marshaler builds from the managed value.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(196620)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void UpdateAllObservers([global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
		
		/// <summary>
		/// Id 196621 closes the third band; like CheckIn and UndoCheckOut it returns void, so it
		/// reports nothing back to the caller.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(196621)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void SaveChanges();
		
		/// <summary>
		/// Starts the fourth band at 262146, which holds only HasType and IsNull.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(262146)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
		
		/// <summary>
		/// Returns the server's VARIANT_BOOL converted to bool, with no argument; id 262147 is the
		/// last one this class declares.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(262147)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsNull();
	}
}
