/*
 * Lets managed code create and call a COM coclass. Constructing ScheinDatenClass asks COM for the
 * object registered under the GUID below, and each member is an extern stub whose body runs in
 * that COM object. The members are check-out, check-in, undo and save calls plus identity,
 * persistence and type queries, and the other classes in this namespace repeat them. The managed
 * class holds no state of its own and enforces no order between these calls.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// ComImport plus Guid make that GUID the class identifier COM receives on construction.
    /// ClassInterfaceType.None adds no generated class interface, so the object is reached through
    /// IScheinDaten and ScheinDaten.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("83E34D39-C7CC-11D1-9477-0040055DBCBC")]
    public class ScheinDatenClass : IScheinDaten, ScheinDaten
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime means there is no managed body; the CLR
        /// forwards the call to the COM object. The DispId is the member ID used when the object is
        /// driven through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65540)]
        [PreserveSig]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65541)]
        [PreserveSig]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is marshalled as an IDispatch pointer, so any managed object passed here
        /// crosses over through its IDispatch interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(65543)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The result arrives as a BSTR, which the marshaller copies into a managed string and then
        /// frees.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65545)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(65546)]
        public virtual extern bool IsPersistent();

        [DispId(65547)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both parameters are marshalled as VARIANTs and marked Optional, so a C# caller may leave
        /// out either or both.
        /// </summary>
        [DispId(65548)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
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
        /// The DispIds jump here from the 65540–65549 run to 131074. These IDs must equal the ones
        /// the COM server publishes, so they cannot be renumbered to look continuous.
        /// </summary>
        [DispId(131074)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig]
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
