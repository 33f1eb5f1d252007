/*
 * Declares a creatable COM class that forwards Export and the entry check to its native
 * implementation.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("A0820EE9-AEB4-412C-A080-338E17BC902B"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class DTAUmsatzExporterClass : IDTAUmsatzExporter, DTAUmsatzExporter
    {
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Export();
        /// <summary>
        /// The same check sits here at 0x10006 rather than at 6 as in the base class. errorString
        /// is a ref VARIANT that the callee may set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        public virtual extern bool CheckDTAUmsatzEintrag([MarshalAs(UnmanagedType.IDispatch)] object Umsatzeintrag, [MarshalAs(UnmanagedType.Struct)] ref object errorString);
    }
}
