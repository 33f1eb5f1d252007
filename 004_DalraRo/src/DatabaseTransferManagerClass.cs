/*
 * Declares a creatable COM class whose four extern members run in the native object registered
 * under this Guid. Early-bound calls go through IDatabaseTransferManager and late-bound calls
 * through the DispIds.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("1BE154DD-0B74-443F-B9F3-88874E8877CB"), ComImport]
    public class DatabaseTransferManagerClass : IDatabaseTransferManager, DatabaseTransferManager
    {
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ResetCounters();
        /// <summary>
        /// className is marshalled as a BSTR, and the bool comes back from a VARIANT_BOOL.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IstIndividualisierteListe([MarshalAs(UnmanagedType.BStr)] string className);
        /// <summary>
        /// HasType and IsNull use the 0x1000x dispatch range, separate from the 7–8 ids above.
        /// </summary>
        [DispId(0x10002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10003)]
        public virtual extern bool IsNull();
    }
}
