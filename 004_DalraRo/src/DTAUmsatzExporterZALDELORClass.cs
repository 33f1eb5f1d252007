/*
 * Declares a creatable COM class exposing Export and the shared entry check, both dispatched
 * through COM interop.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("A4FC65A3-2CE7-4877-AD26-45881D47F9BD"), ComImport]
    public class DTAUmsatzExporterZALDELORClass : IDTAUmsatzExporterZALDELOR, DTAUmsatzExporterZALDELOR
    {
        /// <summary>
        /// Export's dispatch id is 3 here and 5 in DTAUmsatzExporterClass, so late-bound calls must
        /// use the id of the concrete class.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Export();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        public virtual extern bool CheckDTAUmsatzEintrag([MarshalAs(UnmanagedType.IDispatch)] object Umsatzeintrag, [MarshalAs(UnmanagedType.Struct)] ref object errorString);
    }
}
