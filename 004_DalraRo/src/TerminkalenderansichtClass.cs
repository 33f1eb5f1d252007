/*
 * Gives managed code a creatable COM class for ITerminkalenderansicht. It combines three members
 * for Pausenzeit ranges with the twelve members that every class in this document shares. Every
 * method is an extern InternalCall declaration, so its work happens in the unmanaged object and
 * the runtime only marshals arguments and results. Its Guid differs from the interface's Guid, so
 * the CLSID used to create it and the IID used to query it are separate values.
 */
namespace DalraRo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("CD1313F7-2731-4F4B-8265-5E479CA810AA"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class TerminkalenderansichtClass : ITerminkalenderansicht, Terminkalenderansicht {
        /// <summary>
        /// The DateTime arguments cross as COM DATE values, an OLE Automation day count held in a
        /// double, so precision finer than a millisecond is not carried across.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void InsertPausenzeit([In] DateTime BeginnUhrzeit, [In] DateTime EndeUhrzeit);

        /// <summary>
        /// position is a 32-bit signed int passed by value. How it maps to an entry, and what an
        /// out-of-range value does, is decided by the unmanaged object, not checked here.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemovePausenzeitAt([In] int position);

        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearPausenzeiten();

        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

        /// <summary>
        /// [In] marks both VARIANT arguments as flowing only to the callee, so any change the
        /// object makes to them is not copied back to the caller.
        /// </summary>
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, In, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();

        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

}
