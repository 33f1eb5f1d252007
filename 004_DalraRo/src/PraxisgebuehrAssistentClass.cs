/*
 * Exposes a creatable COM coclass whose two extern stubs forward to the COM object and answer
 * questions about a kbf object passed as IDispatch.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    [ComImport, Guid("2DE1712B-93B8-4588-9CAB-F9CC7D0387F4"), ClassInterface((short) 0), TypeLibType((short) 2)]
    public class PraxisgebuehrAssistentClass : IPraxisgebuehrAssistent, PraxisgebuehrAssistent
    {
        [DispId(2), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IstPraeventiv([MarshalAs(UnmanagedType.IDispatch)] object kbf);
        /// <summary>
        /// The two bool flags are passed by value as VARIANT_BOOL alongside the kbf object.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        public virtual extern bool IstPraxisgebuehrpflichtig([MarshalAs(UnmanagedType.IDispatch)] object kbf, bool pgebStatusAuswerten, bool rueckgabewertLeereAbrechnung);
    }
}
