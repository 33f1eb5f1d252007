/*
 * Exposes a creatable COM class to managed code through a ComImport wrapper whose extern members
 * the runtime forwards to the COM object. Ids 3 to 5 manage a list of Zeitabstaende: clearing it,
 * removing by index and inserting an int value. Its shared block has the same member set as the
 * sibling classes. That block starts at 131076 instead of 65540, so each shared id here is 65536
 * higher than the matching one elsewhere.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
    /// <summary>
    /// The class cannot carry method bodies or a user constructor because of ComImport. Callers use
    /// it through IRecallart or Recallart.
    /// </summary>
    [ComImport]
    [Guid("3995562c-f849-4b93-a5e2-1ba51be796a6")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class RecallartClass : IRecallart, Recallart
    {
        /// <summary>
        /// This takes no arguments and returns nothing, so a caller cannot tell from the result how
        /// many entries were removed.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearZeitabstaende();

        /// <summary>
        /// index is a 32-bit int. Whether it counts from zero and how an out-of-range value is
        /// treated is decided by the COM object, and the caller sees only the bool result.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool RemoveAtZeitAbstand(int index);

        /// <summary>
        /// zeitabstand crosses as a 32-bit int. The bool result reports whether the COM object
        /// accepted it.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertZeitabstand(int zeitabstand);

        /// <summary>
        /// 131076 is 2 × 65536 + 4, whereas CheckOut in the other classes uses 65540 = 65536 + 4.
        /// Copying ids between these wrappers would therefore send late-bound calls to the wrong
        /// member.
        /// </summary>
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        [DispId(131077)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [DispId(131082)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers
        ([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);

        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// 196610 is 3 × 65536 + 2. It corresponds to 131074 in the sibling classes.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
