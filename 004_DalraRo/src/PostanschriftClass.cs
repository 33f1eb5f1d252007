/*
 * Declares a creatable COM class for a postal address that is used through a runtime callable
 * wrapper. Constructing it makes the runtime activate the COM object registered under the given
 * CLSID. Every member is an extern stub with no managed body, which the runtime forwards to that
 * object through the interfaces the class implements. Strings cross the boundary as BSTRs and
 * booleans by default as VARIANT_BOOL. The dispatch IDs let late-bound IDispatch callers reach the
 * same members by number.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ClassInterface value 0 means no class interface is generated, so callers work through
    /// IPostanschrift or Postanschrift; TypeLibType value 2 marks the coclass as creatable.
    /// </summary>
    [ComImport, Guid("A99B3364-592B-11D2-9625-00400564C3EC"), TypeLibType((short) 2), ClassInterface((short) 0)]
    public class PostanschriftClass : IPostanschrift, Postanschrift
    {
        /// <summary>
        /// The format string goes out as a BSTR and the result comes back as a newly marshalled
        /// managed string; PreserveSig keeps the declared signature instead of turning an HRESULT
        /// return into an exception.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsFormatString([MarshalAs(UnmanagedType.BStr)] string format);
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString();
        [DispId(0x20004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void CheckIn();
        [DispId(0x20006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both parameters are marshalled as VARIANTs and are optional, so callers may leave out
        /// either one.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern void SaveChanges();
        [DispId(0x30002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsNull();
        /// <summary>
        /// IsValid uses an ID in the 0x10000 dispatch range, while the neighbouring members use
        /// 0x20000 and 0x30000, so each ID must stay as declared for late-bound calls to reach the
        /// right member.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        public virtual extern bool IsValid();
    }
}
