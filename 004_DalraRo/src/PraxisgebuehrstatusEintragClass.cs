/*
 * Declares a creatable COM coclass for a status entry whose extern members have no managed body.
 * The runtime forwards them to the COM object behind IPraxisgebuehrstatusEintrag. It offers the
 * same CheckOut through IsNull members as the other classes, but under different dispatch IDs.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ClassInterface value 0 means no class interface is produced, and TypeLibType value 2 marks
    /// the class as creatable.
    /// </summary>
    [ComImport, TypeLibType((short) 2), Guid("652151FE-6801-45DC-8A3A-FD5863D4ADFD"), ClassInterface((short) 0)]
    public class PraxisgebuehrstatusEintragClass : IPraxisgebuehrstatusEintrag, PraxisgebuehrstatusEintrag
    {
        /// <summary>
        /// Dispatch IDs here run from 0x10004 to 0x1000d, plus 0x20002 and 0x20003, one step lower
        /// in the high word than the matching members of PostanschriftClass and PraxisClass, so IDs
        /// must not be copied between these classes.
        /// </summary>
        [DispId(0x10004), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005), PreserveSig]
        public virtual extern void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsRemoved();
        [DispId(0x10008), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The returned BSTR is turned by the marshaller into a managed string.
        /// </summary>
        [DispId(0x10009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a), PreserveSig]
        public virtual extern bool IsPersistent();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// observer and action are optional VARIANT parameters that callers may leave out.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x1000d), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20002), PreserveSig]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20003)]
        public virtual extern bool IsNull();
    }
}
