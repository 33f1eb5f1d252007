/*
 * Declares a ComImport wrapper for a creatable COM class, and the runtime forwards each extern
 * member to the COM object with BSTR and bool marshaling. Ids 17 to 22 manage two separate string
 * collections, Begruendungen and NurXMalBegruendungen. Each collection has a clear, an insert and
 * a remove operation. The remaining members use the same shared id block as the sibling wrapper
 * classes.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
    /// <summary>
    /// Under ComImport the class cannot hold bodies or a user constructor. Its members are reached
    /// through IRegelwerk and Regelwerk.
    /// </summary>
    [ComImport]
    [Guid("1f944957-d5f2-11d2-96c3-00400564c3ec")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class RegelwerkClass : IRegelwerk, Regelwerk
    {
        /// <summary>
        /// Ids 17 and 18 clear the two collections separately. Clearing one does not touch the
        /// other unless the COM object does so itself.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearBegruendungen();

        /// <summary>
        /// The lowercase names here and below are kept as written. As public members they
        /// implicitly implement interface members by name, so renaming them would break that match.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void clearNurXMalBegruendungen();

        /// <summary>
        /// grund crosses as a BSTR, and the bool result comes from the COM object.
        /// insertNurXMalBegruendung at id 20 does the same for the second collection.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertBegruendung([MarshalAs(UnmanagedType.BStr)] string grund);

        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool insertNurXMalBegruendung([MarshalAs(UnmanagedType.BStr)] string grund);

        /// <summary>
        /// Removal takes the reason text itself instead of an index, unlike RemoveAtZeitAbstand in
        /// RecallartClass. The bool result carries whatever outcome the COM object reports.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeBegruendung([MarshalAs(UnmanagedType.BStr)] string grund);

        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool removeNurXMalBegruendung([MarshalAs(UnmanagedType.BStr)] string grund);

        /// <summary>
        /// 65540 is 65536 + 4. This block, through 65549 and then 131074 and 131075, repeats the
        /// ids of the sibling classes and must keep matching the COM type.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers
        ([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);

        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
