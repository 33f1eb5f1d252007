/*
 * Declares a late-bound COM dispatch interface. Its own members, DispIds 17 to 22, take TMObject
 * arguments as interface pointers, return bool results, or take an int count with a bool flag.
 * From DispId 131076 on, every member, number and signature is identical to IDTAUmsatz. The GUID
 * differs, so the object must support both interfaces for both casts to succeed.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using TMScript;

namespace DalraRo
{
	[ComImport]
	[Guid("8B9F4423-0786-11D3-96F3-00400564C3EC")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IDiagnose
	{
		/// <summary>
		/// 17 to 22 are small, contiguous numbers, unlike the 0x2xxxx and 0x3xxxx block shared with
		/// IDTAUmsatz.
		/// </summary>
		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void clearBefunde();

		/// <summary>
		/// befund is passed as a TMObject interface pointer, not as IDispatch; the bool result
		/// comes back from the object.
		/// </summary>
		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool insertBefund([In] [MarshalAs(UnmanagedType.Interface)] TMObject befund);

		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool removeBefund([In] [MarshalAs(UnmanagedType.Interface)] TMObject befund);

		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool AbgleichMitStamm();

		/// <summary>
		/// SetObereAltersgrenze and SetUntereAltersgrenze have the same (int, bool) shape, so only
		/// DispId 21 versus 22 tells the object which one is called. For example, (5, true) sends
		/// the count 5 with the flag set to either member.
		/// </summary>
		[DispId(21)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SetObereAltersgrenze([In] int anzahl, [In] bool inJahren);

		[DispId(22)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SetUntereAltersgrenze([In] int anzahl, [In] bool inJahren);

		[DispId(131076)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool CheckOut();

		[DispId(131077)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CheckIn();

		[DispId(131078)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsSame([In] [MarshalAs(UnmanagedType.IDispatch)] object @object);

		[DispId(131079)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsRemoved();

		[DispId(131080)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void UndoCheckOut();

		[DispId(131081)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RefAsString();

		[DispId(131082)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsPersistent();

		[DispId(131083)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool HasDBType([In] [MarshalAs(UnmanagedType.BStr)] string DBTypename);

		/// <summary>
		/// If a C# caller leaves out an optional argument, Type.Missing is sent, not null.
		/// </summary>
		[DispId(131084)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void UpdateAllObservers([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

		[DispId(131085)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SaveChanges();

		/// <summary>
		/// HasType and IsNull keep the 0x3xxxx DispIds of IDTAUmsatz, not 65538/65539 as in
		/// IDatabaseTransferManager.
		/// </summary>
		[DispId(196610)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool HasType([In] [MarshalAs(UnmanagedType.BStr)] string Typename);

		[DispId(196611)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsNull();
	}
}
