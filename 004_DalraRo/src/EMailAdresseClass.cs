/*
 * Exposes a COM class to .NET that adds a single member, IsValid, in front of the block of
 * check-out, identity, persistence, observer, save and type-test members shared with the other
 * classes here. Every body is extern and runs in the COM object. IsValid alone takes id 65540, the
 * shared block takes 131076 to 131085, and HasType and IsNull take 196610 and 196611. Each of
 * those bands is shifted one step up from EBMZeitprofilClass and EZObjectClass, where the shared
 * block starts at 65540.
 */
namespace DalraRo
{

	/// <summary>
	/// new EMailAdresseClass() asks COM for the class registered under this Guid and throws a
	/// COMException when none is registered. TypeLibType 2 is FCanCreate, and ClassInterface 0
	/// suppresses a class interface, so access goes through the listed interfaces.
	/// </summary>
	[global::System.Runtime.InteropServices.ComImportAttribute()]
	[global::System.Runtime.InteropServices.GuidAttribute("BCE2F514-59CC-11D2-9627-00400564C3EC")]
	[global::System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
	[global::System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
	public class EMailAdresseClass : IEMailAdresse, EMailAdresse
	{
		
		/// <summary>
		/// IsValid takes no argument and returns the server's VARIANT_BOOL as a bool; it is the
		/// only member in the first band.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(65540)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsValid();
		
		/// <summary>
		/// CheckOut here is 131076, against 65540 in EBMZeitprofilClass and EZObjectClass and
		/// 196612 in EBM2000ZifferClass, so copying ids across classes would point at the wrong
		/// member.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(131076)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool CheckOut();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(131077)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void CheckIn();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(131078)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsSame([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(131079)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsRemoved();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(131080)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void UndoCheckOut();
		
		/// <summary>
		/// The returned BSTR is copied into a managed string and freed by the marshaler, so the
		/// caller owns no unmanaged memory.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(131081)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string RefAsString();
		
		[global::System.Runtime.InteropServices.DispIdAttribute(131082)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsPersistent();
		
		/// <summary>
		/// DBTypename crosses as a BSTR, and the answer comes back as a VARIANT_BOOL converted to
		/// bool.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(131083)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasDBType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
		
		/// <summary>
		/// Both parameters are Optional VARIANTs (UnmanagedType.Struct on object), so a COM caller
		/// may supply neither, either or both.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(131084)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void UpdateAllObservers([global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
		
		/// <summary>
		/// Id 131085 ends the shared block; the call returns void, so the caller gets no result to
		/// show whether anything was saved.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(131085)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern void SaveChanges();
		
		/// <summary>
		/// Opens the last band at 196610, which holds only HasType and IsNull.
		/// </summary>
		[global::System.Runtime.InteropServices.DispIdAttribute(196610)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool HasType([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
		
		[global::System.Runtime.InteropServices.DispIdAttribute(196611)]
		[global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall | global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		public virtual extern bool IsNull();
	}
}
