/*
 * Exposes a COM class to .NET whose members are just the block shared with the other classes here:
 * check-out and check-in, identity and removal tests, a string form of its reference, persistence
 * and type tests, observer notification and saving. Every body is extern and is supplied by the
 * COM object once new has created it. Ids run 65540 to 65549 for the first ten members and 131074
 * to 131075 for HasType and IsNull, the same numbers EZObjectClass uses.
 */
namespace DalraRo
{

	/// <summary>
	/// new EBMZeitprofilClass() creates the COM object registered under this Guid as its CLSID and
	/// throws a COMException if it is not registered. TypeLibType 2 is FCanCreate, and
	/// ClassInterface 0 means no class interface, so COM clients see only the listed interfaces.
	/// </summary>
	[global::System.Runtime.InteropServices.ComImportAttribute()]
	[global::System.Runtime.InteropServices.GuidAttribute("749921B5-C867-11D5-9899-0050BAC81CEF")]
	[global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
	[global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
	public class EBMZeitprofilClass : IEBMZeitprofil, EBMZeitprofil
	{
		
		/// <summary>
		/// The server's VARIANT_BOOL comes back as a managed bool; the same member is id 196612 in
		/// EBM2000ZifferClass, so ids must be taken from this class's own type library.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65540)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool CheckOut();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65541)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void CheckIn();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65542)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsSame([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65543)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsRemoved();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65544)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void UndoCheckOut();
		
		/// <summary>
		/// The marshaler copies the returned BSTR into a managed string and frees it, and a null
		/// BSTR yields null.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65545)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string RefAsString();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65546)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsPersistent();
		
		/// <summary>
		/// The type name goes over as a BSTR, so a null string arrives as a null BSTR.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65547)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasDBType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
		
		/// <summary>
		/// Both arguments are optional and travel as VARIANTs (UnmanagedType.Struct), so COM
		/// callers may omit either.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65548)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void UpdateAllObservers([global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65549)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void SaveChanges();
		
		/// <summary>
		/// Begins the second band at 131074; HasType and IsNull are its only members in this class.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(131074)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(131075)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsNull();
	}
}
