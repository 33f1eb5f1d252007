/*
 * Wraps a COM coclass that new creates from the Guid below. Every extern member passes straight
 * through to that server object, so all results, errors and side effects come from COM. The
 * wrapper holds no state of its own.
 */
using System;
using System.Runtime.InteropServices;

namespace DalraRo
{
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	[Guid("2F8BA03E-44FE-4B20-9A78-A537A4128BF5")]
	public class OphthEintragsParameterClass : IOphthEintragsParameter, OphthEintragsParameter
	{
		[DispId(25)]
		public virtual extern bool IsBool();

		[DispId(26)]
		public virtual extern bool IsDatum();

		[DispId(27)]
		public virtual extern bool IsNumerisch();

		[DispId(28)]
		public virtual extern bool IsNichtNegativ();

		[DispId(29)]
		public virtual extern bool IsValid();

		[DispId(30)]
		public virtual extern bool IsRechts();

		[DispId(31)]
		public virtual extern bool IsLinks();

		[DispId(32)]
		public virtual extern bool IsBinokular();

		/// <summary>
		/// The marshaler converts the returned BSTR to a managed string and frees the COM copy.
		/// </summary>
		[DispId(33)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string AsString();

		[DispId(65540)]
		public virtual extern bool CheckOut();

		[DispId(65541)]
		public virtual extern void CheckIn();

		[DispId(65542)]
		public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

		[DispId(65543)]
		public virtual extern bool IsRemoved();

		[DispId(65544)]
		public virtual extern void UndoCheckOut();

		[DispId(65545)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string RefAsString();

		[DispId(65546)]
		public virtual extern bool IsPersistent();

		[DispId(65547)]
		public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// Both arguments are marshaled as VARIANTs and are optional, so a caller may leave out
		/// either one and let the server handle the absent value.
		/// </summary>
		[DispId(65548)]
		public virtual extern void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(65549)]
		public virtual extern void SaveChanges();

		[DispId(131074)]
		public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(131075)]
		public virtual extern bool IsNull();
	}
}
