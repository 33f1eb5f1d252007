/*
 * Declares the COM class Telefonnummer, which adds IsValid to the members it shares with the
 * neighbouring classes. Its dispatch ids are laid out differently: IsValid takes 0x10004, the
 * shared members start at 0x20004, and HasType and IsNull move to 0x30002 and 0x30003. Code that
 * calls these members by dispatch id therefore cannot reuse the numbers from the other classes. As
 * in the other classes, the runtime supplies every body and forwards each call to the registered
 * COM object.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// new creates the COM object registered under this GUID, which is reached only through
    /// ITelefonnummer and Telefonnummer.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("A99B3367-592B-11D2-9625-00400564C3EC"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TelefonnummerClass : ITelefonnummer, Telefonnummer
    {
        /// <summary>
        /// IsValid takes 0x10004, the id CheckOut uses in the other classes, so a late-bound call
        /// to 0x10004 reaches IsValid here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        public virtual extern bool IsValid();
        /// <summary>
        /// Each shared member here sits 0x10000 above its id in the other classes. For example,
        /// CheckOut moves from 0x10004 to 0x20004 and SaveChanges from 0x1000d to 0x2000d.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20009)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, so a caller may omit either one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull are shifted the same way, from 0x20002 and 0x20003 in the other
        /// classes to 0x30002 and 0x30003 here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30003)]
        public virtual extern bool IsNull();
    }
}
