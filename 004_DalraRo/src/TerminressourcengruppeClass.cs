/*
 * Exposes a creatable COM object whose ClearRessourcen, InsertRessource and RemoveRessource work
 * with Terminressource objects, and which also declares the twelve members shared with the other
 * classes here. Because the parameters are typed as the Terminressource interface, callers pass
 * objects created through TerminressourceClass or obtained from COM, and the marshaller hands over
 * that interface's pointer. All bodies are extern InternalCall declarations, so the managed side
 * adds no checks of its own.
 */
namespace DalraRo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("EAF2F7C9-701C-4E37-B13C-7B68BCB8394E"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class TerminressourcengruppeClass : ITerminressourcengruppe, Terminressourcengruppe {
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearRessourcen();

        /// <summary>
        /// The parameter type requires a Terminressource, which is marshalled as that interface's
        /// pointer. The bool result is whatever the COM object reports, with no meaning added on
        /// the managed side.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertRessource([MarshalAs(UnmanagedType.Interface), In] Terminressource neueRessource);

        /// <summary>
        /// The argument is marshalled the same way as in InsertRessource. Matching it against the
        /// group's contents is done by the unmanaged object, not by managed equality.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern bool RemoveRessource([MarshalAs(UnmanagedType.Interface), In] Terminressource alteRessource);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        /// <summary>
        /// IsSame takes any object as IDispatch, unlike the Terminressource parameters above, which
        /// are typed interface pointers.
        /// </summary>
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [Optional, In, MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();

        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }

}
