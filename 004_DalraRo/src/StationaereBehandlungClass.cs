/*
 * Lets managed code create and call a COM coclass through extern stubs that the CLR forwards to
 * the COM object registered under the GUID below. It adds no members of its own. The check-out,
 * check-in, undo, save, identity and type queries here carry the same DispIds as in
 * ScheinDatenClass and SchwangerschaftClass. No state is held in managed code, and no call order
 * is enforced here.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// The attributes appear in a different order than in the other classes, which does not change
    /// their meaning. The Guid is still the class identifier COM uses to create the object, and
    /// ClassInterfaceType.None adds no generated class interface.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("E1ADC165-82D6-11D3-9771-00400564C3EC")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class StationaereBehandlungClass : IStationaereBehandlung, StationaereBehandlung
    {
        /// <summary>
        /// Each extern member has no managed body; the CLR routes the call to the COM object.
        /// CheckOut's DispId 65540 matches ScheinDatenClass.
        /// </summary>
        [DispId(65540)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();

        [DispId(65541)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is handed over through its IDispatch interface.
        /// </summary>
        [DispId(65542)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern bool IsRemoved();

        [DispId(65544)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The result is a BSTR that the marshaller turns into a managed string and frees.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [PreserveSig]
        [DispId(65545)]
        public virtual extern string RefAsString();

        [DispId(65546)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern bool IsPersistent();

        [DispId(65547)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both parameters are Optional VARIANTs; an omitted one arrives at COM as Type.Missing,
        /// marking it as not supplied.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object observer,
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object action);

        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65549)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// 131074 and 131075 follow 65549 with a gap. They must stay equal to the server's IDs, so
        /// they cannot be renumbered.
        /// </summary>
        [PreserveSig]
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(131075)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
