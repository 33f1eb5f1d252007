/*
 * Declares a runtime-callable wrapper for another COM class, with the same check-out, persistence
 * and type-check members as the lab value wrapper plus IsEmpty and AsString. Calls are forwarded
 * to the COM object created from the GUID below. Its shared members carry different DispIds from
 * the same-named members of the lab value class, for example CheckOut is 0x20004 here and 0x10004
 * there.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes new create the COM object itself, and ClassInterface 0
    /// exposes members only through the two implemented interfaces.
    /// </summary>
    [Guid("9932A0D5-7B00-11D3-9768-00400564C3EC"), ComImport, TypeLibType((short) 2), ClassInterface((short) 0)]
    public class LangRezeptBasisClass : ILangRezeptBasis, LangRezeptBasis
    {
        /// <summary>
        /// IsEmpty and AsString use the low DispIds 9 and 10, apart from the inherited ranges
        /// starting at 0x20004 and 0x30002.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(9)]
        public virtual extern bool IsEmpty();
        /// <summary>
        /// sep is sent as a BSTR, and the joined text returns as a BSTR that is converted to a
        /// managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(10)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString([MarshalAs(UnmanagedType.BStr)] string sep);
        [DispId(0x20004), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void CheckIn();
        [DispId(0x20006), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x20009)]
        public virtual extern string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both optional VARIANT arguments can be left out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x2000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// DispIds differ between wrappers, so they must not be copied from the lab value class.
        /// </summary>
        [DispId(0x30002), MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(0x30003)]
        public virtual extern bool IsNull();
    }
}
