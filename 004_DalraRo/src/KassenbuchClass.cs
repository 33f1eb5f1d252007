/*
 * Declares a runtime-implemented proxy for a creatable COM class identified by its GUID. Its
 * members take Umsatzart strings, export times and DBList arguments. The class keeps no state, and
 * each call is forwarded through IKassenbuch or Kassenbuch by its DispId. Values cross the
 * boundary as BSTR strings, as VARIANTs returned as object, as DBList interface pointers, or as
 * TMScript.TMMoney from another imported type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{


    [ComImport]
    [Guid("A089D199-A0CC-42E1-A27B-A63AC65B4356")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class KassenbuchClass : IKassenbuch, Kassenbuch
    {

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object NeuerUmsatz([MarshalAs(UnmanagedType.BStr)] string Umsatzart);
        /// <summary>
        /// The result is a VARIANT typed as object, so callers must check its runtime type before
        /// casting.
        /// </summary>
        [SpecialName]
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_LetzterExportzeitpunkt([MarshalAs(UnmanagedType.BStr)] string Umsatzart);
        [return: MarshalAs(UnmanagedType.Interface)]
        [SpecialName]
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern DBList get_ExportierteUmsaetze([MarshalAs(UnmanagedType.BStr)] string Umsatzart, DateTime Exportzeitpunkt);
        /// <summary>
        /// von and bis are optional but come before the required Umsatzart. A C# caller that skips
        /// both must pass Umsatzart by name, as get_ZuExportierendeUmsaetze(Umsatzart: x), and then
        /// receives default(DateTime) for both dates.
        /// </summary>
        [SpecialName]
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList get_ZuExportierendeUmsaetze([Optional] DateTime von, [Optional] DateTime bis, [MarshalAs(UnmanagedType.BStr)] string Umsatzart);
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool LoescheExportzeitpunkt([MarshalAs(UnmanagedType.Interface)] DBList dtaUmsaetze);
        /// <summary>
        /// Takes a DBList interface pointer and returns a TMScript.TMMoney interface pointer, not a
        /// managed numeric value.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney SummeUmsaetze([MarshalAs(UnmanagedType.Interface)] DBList Umsaetze);
        /// <summary>
        /// Also returns a VARIANT typed as object, so the value has to be inspected before use.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(10)]
        public virtual extern object get_Exportzeitpunkte([MarshalAs(UnmanagedType.BStr)] string Umsatzart);
    }

}
