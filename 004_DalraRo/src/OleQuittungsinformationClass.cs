/*
 * Declares a COM-imported class whose extern members have no .NET body. The runtime forwards each
 * call to the COM server, and new creates the coclass registered under the Guid below. Nothing is
 * stored on the .NET side.
 */
using System;
using System.Runtime.InteropServices;

namespace DalraRo
{
	/// <summary>
	/// With ClassInterfaceType.None no class interface is generated, so calls reach the server
	/// through the two implemented interfaces. Each DispId must match the server's type library.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("714BD03E-A28E-42EC-82F7-56E772C22F59")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class OleQuittungsinformationClass : IQuittungsinformation, OleQuittungsinformation
	{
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
