/*
 * Binds the COM class with the Guid below to .NET, so creating TextbausteinClass has COM create
 * the object. No method has a managed body: the runtime supplies each extern body and passes the
 * call to the COM object. Each DispId is the number a late-bound IDispatch caller uses for that
 * member.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("A227343B-8660-45A3-BE29-3F11134AD604"), ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TextbausteinClass : ITextbaustein, Textbaustein
    {
        /// <summary>
        /// The result arrives as an IDispatch pointer held in a plain object, so callers cast it or
        /// call it late-bound.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object AsZeilenmakro();
        /// <summary>
        /// DispId 0x20004 is 131076, while TherapieClass and the other wrappers beside it give
        /// CheckOut 0x10004, so a late-bound caller must not reuse one class's id for another.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20005)]
        public virtual extern void CheckIn();
        /// <summary>
        /// The name is marshaled as a BSTR that is made for the call and freed after it, and a null
        /// string goes across as a null BSTR.
        /// </summary>
        [DispId(0x2000B), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30003)]
        public virtual extern bool IsNull();
        [DispId(0x30002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// The returned BSTR becomes a managed string and the marshaler frees it, so the caller
        /// releases nothing.
        /// </summary>
        [DispId(0x20009)] [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern bool Remove();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x2000A), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();
        /// <summary>
        /// Both arguments travel as VARIANTs. A C# caller may omit them, and Type.Missing is then
        /// sent in the form COM uses for an omitted argument.
        /// </summary>
        [DispId(0x2000C), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x2000D), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// The VARIANT_BOOL result maps to bool, with 0 as false.
        /// </summary>
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();
    }
}
