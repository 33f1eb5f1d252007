/*
 * Declares a creatable COM class whose extern members the CLR forwards to the native object
 * registered under the class Guid. IstDTAUmsatz is the only member in the 0x1000x dispatch range,
 * and the object-lifecycle members (CheckOut, CheckIn, UndoCheckOut, SaveChanges) sit at 0x2000x.
 * HasType and IsNull are at 0x3000x.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Without a class interface, callers see only IDTAUmsatz and DTAUmsatz. Creating an instance
    /// with new triggers COM activation for this Guid, which throws a COMException if the class is
    /// not registered.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("B8E308FF-7B82-4E3B-9C7B-8D40799EAC9F")]
    [ComImport]
    public class DTAUmsatzClass : IDTAUmsatz, DTAUmsatz
    {
        /// <summary>
        /// The result comes back as a VARIANT_BOOL, where any nonzero value maps to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        public virtual extern bool IstDTAUmsatz();
        [DispId(0x20004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CheckIn();
        /// <summary>
        /// The other object is passed as an IDispatch pointer, so it must be COM-visible.
        /// </summary>
        [DispId(0x20006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are VARIANTs that C# callers may leave out.
        /// </summary>
        [DispId(0x2000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
