/*
 * Exposes a COM class to .NET with only the block of members shared by the other classes in this
 * namespace. It covers check-out and check-in, identity and removal tests, a string form of its
 * reference, persistence and type tests, observer notification and saving. Every member is extern,
 * so creating the class with new and calling any member goes to the COM object, with strings as
 * BSTRs and bool results as VARIANT_BOOL. Its dispatch ids match EBMZeitprofilClass one for one:
 * 65540 to 65549, then 131074 and 131075.
 */
namespace DalraRo
{

	/// <summary>
	/// ComImport with this Guid as CLSID lets new EZObjectClass() create the registered COM object,
	/// and a COMException is thrown when it is missing. TypeLibType 2 is FCanCreate, and
	/// ClassInterface 0 is None, so no class interface is exposed.
	/// </summary>
	[global::System.Runtime.InteropServices.ComImportAttribute()]
	[global::System.Runtime.InteropServices.GuidAttribute("F9F087D6-C590-4E94-9243-8D0B026682EF")]
	[global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
	[global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
	public class EZObjectClass : IEZObject, EZObject
	{
		
		/// <summary>
		/// Returns the server's VARIANT_BOOL converted to bool; members are virtual, so a derived
		/// class could override them, but the base body always comes from COM.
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
		/// The BSTR result is copied into a managed string and then freed, and a null BSTR comes
		/// back as null.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65545)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string RefAsString();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65546)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsPersistent();
		
		/// <summary>
		/// Passes the name as a BSTR, so a null C# string arrives at the server as a null BSTR.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65547)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasDBType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
		
		/// <summary>
		/// Both arguments are Optional and travel as VARIANTs via UnmanagedType.Struct, so COM
		/// callers may leave out either one.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65548)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void UpdateAllObservers([global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(65549)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void SaveChanges();
		
		/// <summary>
		/// Starts the second band at 131074, which holds only HasType and IsNull; adding a member
		/// here needs the id from the class's type library.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(131074)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(131075)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsNull();
	}
}
