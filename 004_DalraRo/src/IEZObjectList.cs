/*
 * Exposes a COM list object through late-bound IDispatch calls. It offers lookup by search string,
 * indexed access, selection and query methods that return further list interfaces, and Insert,
 * InsertAt and Remove with bool results. Every query method takes its parameters in a VARIANT
 * passed by reference, so the COM side can write back into the caller's variable. As in IEZObject,
 * HasType and IsNull sit at DispIds 0x20002 and 0x20003. The list members use 1 to 3 and the
 * 0x10005 to 0x10017 range.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using TMScript;

    /// <summary>
    /// This is a dispatch-only interface, so the COM object knows it by its Guid and DispIds alone.
    /// Those values must stay unchanged, while member names and order can change without affecting
    /// the calls.
    /// </summary>
    [ComImport, Guid("1BCF30F3-5251-11D4-984D-00400564C3EC"), TypeLibType((short) (4096 | 0)), InterfaceType((short) 2)]
    public interface IEZObjectList
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        EZObjectList FindAllObjects([In, MarshalAs(UnmanagedType.BStr)] string searchstring);
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FindObject([In, MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreateTransientObject();
        [SpecialName, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMObject get_Item(int index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Auswahl([In, Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMax(int anzahl, [In, Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        bool IsSorted();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Copy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool Contains([In, MarshalAs(UnmanagedType.IDispatch)] object Item);
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Select([In, MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional] int maxEntries);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMitTitel([In, MarshalAs(UnmanagedType.BStr)] string titel, [In, Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMaxMitTitel(int anzahl, [In, MarshalAs(UnmanagedType.BStr)] string titel, [In, Optional, MarshalAs(UnmanagedType.Struct)] object preselect);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList SelectOrdered([In, MarshalAs(UnmanagedType.BStr)] string query, [In, MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x1000f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList FilteredBy([In, MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10010)]
        void DisableEditFunctions();
        [DispId(0x10011), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveObjectsFromDB([In, MarshalAs(UnmanagedType.IDispatch)] object wartung, [In, MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct), In] object progressTitle);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10012)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectWithProgress([In, MarshalAs(UnmanagedType.IDispatch)] object wartung, [In, MarshalAs(UnmanagedType.BStr)] string title, [In, MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        [DispId(0x10013), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([In, Optional, MarshalAs(UnmanagedType.Struct)] object observer, [In, Optional, MarshalAs(UnmanagedType.Struct)] object @object, [In, Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x10014), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Insert([In, MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x10015), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertAt(int position, [In, MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        [DispId(0x10016), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Remove([MarshalAs(UnmanagedType.IDispatch), In] object toRemove);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
    }
}
