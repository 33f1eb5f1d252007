/*
 * Binds a COM-creatable class to the ITerminartgruppe members so that managed code can call an
 * unmanaged object. Each method is extern with InternalCall, so it has no managed body and the
 * runtime forwards the call through COM interop. Strings are marshalled as BSTR, and object
 * arguments as VARIANT or IDispatch. The DispId values are what late-bound IDispatch callers use
 * to reach the same members by number.
 */
namespace DalraRo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Creating an instance uses the Guid as the CLSID. ClassInterface None means COM clients reach
    /// the object only through ITerminartgruppe and Terminartgruppe, not through a generated class
    /// interface.
    /// </summary>
    [ComImport]
    [Guid("BA3FA22F-F307-43F5-B895-726A2DEC6972")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class TerminartgruppeClass : ITerminartgruppe, Terminartgruppe {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is passed as an IDispatch pointer, so it must be an object that can be
        /// exposed through IDispatch.
        /// </summary>
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        public virtual extern void UndoCheckOut();

        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern string RefAsString();

        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both arguments may be omitted; C# then passes Type.Missing, which goes over as a VARIANT
        /// marked as a missing parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);

        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        public virtual extern bool IsNull();
    }

}
