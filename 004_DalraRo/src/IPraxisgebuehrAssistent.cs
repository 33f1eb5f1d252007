/*
 * Declares a two-member dispatch interface that asks an external COM object about the object
 * passed as kbf, with each answer returned as a bool.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    [ComImport, Guid("34515C12-463C-43C0-867F-459C201F75B9")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IPraxisgebuehrAssistent
    {
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IstPraeventiv([MarshalAs(UnmanagedType.IDispatch)] object kbf);
        /// <summary>
        /// The two flags follow kbf by position, so they must stay in this order.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IstPraxisgebuehrpflichtig([MarshalAs(UnmanagedType.IDispatch)] object kbf, bool pgebStatusAuswerten, bool rueckgabewertLeereAbrechnung);
    }
}
