/*
 * Declares the late-bound COM contract for a cash book. It creates a new turnover by type, reads
 * export timestamps, lists exported or pending turnovers, clears export marks and sums a list of
 * turnovers. Every call goes through IDispatch by DispId, so the DispId values must match the COM
 * object; declaration order does not matter.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using TMScript;

    [Guid("B63E6AF5-81BD-4A4E-8E3A-3F0FAD4DF246")]
    [InterfaceType((short) 2)]
    [ComImport]
    [TypeLibType((short) 0x1000)]
    public interface IKassenbuch
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object NeuerUmsatz([MarshalAs(UnmanagedType.BStr)] string Umsatzart);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(7)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_LetzterExportzeitpunkt([MarshalAs(UnmanagedType.BStr)] string Umsatzart);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList get_ExportierteUmsaetze([MarshalAs(UnmanagedType.BStr)] string Umsatzart, DateTime Exportzeitpunkt);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList get_ZuExportierendeUmsaetze([Optional] DateTime von, [Optional] DateTime bis, [MarshalAs(UnmanagedType.BStr)] string Umsatzart);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        bool LoescheExportzeitpunkt([MarshalAs(UnmanagedType.Interface)] DBList dtaUmsaetze);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMMoney SummeUmsaetze([MarshalAs(UnmanagedType.Interface)] DBList Umsaetze);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Exportzeitpunkte([MarshalAs(UnmanagedType.BStr)] string Umsatzart);
    }
}
