/*
 * Provides a creatable COM class for ITerminvergabebaustein that declares only the twelve shared
 * check-out, identity, persistence, type and observer calls. Instances can be passed to
 * TerminvergaberegelClass.AppendBaustein, which takes this type. Each extern InternalCall method
 * forwards to the COM object, and the DispId values let late-bound callers reach the same members.
 */
namespace DalraRo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("42C9832B-9FE5-42C7-B9E9-3DD222354A16"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TerminvergabebausteinClass : ITerminvergabebaustein, Terminvergabebaustein {
        /// <summary>
        /// CheckOut returns a bool from the object. The extern declaration imposes no ordering
        /// against CheckIn or UndoCheckOut on callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The BSTR result becomes a managed string; a null BSTR returned by the object arrives as
        /// null rather than as an empty string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct), In] object observer, [MarshalAs(UnmanagedType.Struct), Optional, In] object action);

        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// HasType and HasDBType take their names as BSTR. Both answers come from the unmanaged
        /// object, and no case or format rules for the names are applied here.
        /// </summary>
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

}
