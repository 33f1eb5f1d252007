/*
 * Declares a creatable COM class with a single extern check method, which the CLR dispatches to
 * the native object registered under this Guid.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("B5FCCB54-E933-455A-A8FA-21B8B6CAC677"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class DTAUmsatzExporterBaseClass : IDTAUmsatzExporterBase, DTAUmsatzExporterBase
    {
        /// <summary>
        /// Umsatzeintrag goes in as IDispatch. errorString is a by-reference VARIANT, so the callee
        /// can write a value back into it.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CheckDTAUmsatzEintrag([MarshalAs(UnmanagedType.IDispatch)] object Umsatzeintrag, [MarshalAs(UnmanagedType.Struct)] ref object errorString);
    }
}
