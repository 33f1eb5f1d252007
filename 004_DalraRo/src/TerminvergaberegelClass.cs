/*
 * Supplies a creatable COM class for ITerminvergaberegel. It takes Terminvergabebaustein objects
 * through AppendBaustein and otherwise declares the twelve members shared by the classes here. The
 * managed type only describes the calls: the runtime routes each extern InternalCall method to the
 * unmanaged object, which does the work and returns a bool, a string or nothing.
 */
namespace DalraRo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), ComImport, Guid("190C94B7-5FBC-4524-B540-E0D11A9D1CFD"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TerminvergaberegelClass : ITerminvergaberegel, Terminvergaberegel {
        /// <summary>
        /// baustein is marshalled as a Terminvergabebaustein interface pointer, so a
        /// TerminvergabebausteinClass instance or another COM object of that type is expected.
        /// AppendBaustein returns nothing, so the caller gets no bool result the way
        /// InsertRessource on TerminressourcengruppeClass gives one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern void AppendBaustein([MarshalAs(UnmanagedType.Interface), In] Terminvergabebaustein baustein);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();

        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch), In] object @object);

        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();

        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr), In] string DBTypename);

        /// <summary>
        /// The parameters are Optional with no default, so omitting observer or action passes
        /// Type.Missing. COM receives that as a missing-parameter VARIANT rather than as a null or
        /// empty one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional, In] object observer, [Optional, MarshalAs(UnmanagedType.Struct), In] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr), In] string Typename);

        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
