/*
 * Declares four COM dispatch interfaces that .NET code calls late-bound, each call sent through
 * IDispatch by the DispId on its member rather than by vtable slot. ID13Einstellungen,
 * IBuchungsEinstellungen and IBezugsperson carry the same members under the same DispIds.
 * IBerufsgenossenschaftList adds lookup, selection, query and edit calls that return further list
 * or object wrappers. Strings cross as BSTR, optional arguments as VARIANT, and object arguments
 * as IDispatch pointers. The disabled warning is the one for public members without XML doc
 * comments.
 */
#pragma warning disable CS1591

namespace DalraRo
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ID13Einstellungen
    /// </summary>
    [Guid("C453C898-11D5-4670-9209-E8C35BAE7EAF")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface ID13Einstellungen
    {
        
        /// <summary>
        /// Only the DispId matters at run time, so each must match the server's type library;
        /// renaming a method here is harmless, but changing a DispId sends the call to a different
        /// member or makes it fail.
        /// </summary>
        [DispId(0x00010004)]
        bool CheckOut();

        [DispId(0x00010005)]
        void CheckIn();

        [DispId(0x00010006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch), In()] object @object);

        [DispId(0x00010007)]
        bool IsRemoved();

        [DispId(0x00010008)]
        void UndoCheckOut();

        [DispId(0x00010009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [DispId(0x0001000A)]
        bool IsPersistent();

        /// <summary>
        /// 65547, 65548 and 65549 are decimal for 0x1000B, 0x1000C and 0x1000D, so the ids run on
        /// without a gap after IsPersistent at 0x1000A.
        /// </summary>
        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both arguments are optional VARIANTs and a caller may leave out either; the list
        /// interface's version at 0x20013 takes three, with an extra object argument between
        /// observer and action.
        /// </summary>
        [DispId(65548)]
        void UpdateAllObservers([Optional, In(), MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In(), MarshalAs(UnmanagedType.Struct)] object action);

        [DispId(65549)]
        void SaveChanges();

        /// <summary>
        /// 131074 and 131075 are 0x20002 and 0x20003; HasType and IsNull keep the low values 2 and
        /// 3 on every interface here, as 0x10002/0x10003 on IDBIterator and 0x30002/0x30003 on the
        /// list, with only the high word differing.
        /// </summary>
        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(131075)]
        bool IsNull();
    }
    
    /// <summary>
    /// IBerufsgenossenschaftList
    /// </summary>
    [Guid("600FACB0-F74E-48B4-A831-BE46A77836B4")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface IBerufsgenossenschaftList
    {
        
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BerufsgenossenschaftList FindAllByIK([MarshalAs(UnmanagedType.BStr)] string ikString);

        /// <summary>
        /// Unlike FindAllByIK, which returns a typed interface, FindByIK returns a bare IDispatch
        /// as object, so callers must cast or use dynamic dispatch to reach its members.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FindByIK([MarshalAs(UnmanagedType.BStr)] string ikString);

        [DispId(0x00010001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        EZObjectList FindAllObjects([MarshalAs(UnmanagedType.BStr)] string searchstring);

        [DispId(0x00010002)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FindObject([MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);

        [DispId(0x00010003)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreateTransientObject();

        /// <summary>
        /// Item uses DispId 0x20017, not the default-member id. Because of this, late-bound
        /// callers reach it by name rather than through a default property.
        /// </summary>
        [DispId(0x00020017)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.TMObject get_Item(int index);

        /// <summary>
        /// The Auswahl variants all end in the optional preselect VARIANT; the Max forms put the
        /// int count first and the MitTitel forms add a BSTR title before preselect, so argument
        /// order differs between them.
        /// </summary>
        [DispId(0x00020005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Auswahl([Optional, In()] [MarshalAs(UnmanagedType.Struct)] object preselect);

        [DispId(0x00020006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMax(int anzahl, [Optional, In()] [MarshalAs(UnmanagedType.Struct)] object preselect);

        [DispId(0x00020007)]
        bool IsEmpty();

        [DispId(0x00020008)]
        bool IsSorted();

        [DispId(0x00020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Copy();

        [DispId(0x0002000a)]
        bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);

        /// <summary>
        /// paramArray is a by-reference VARIANT the callee may write back into; C# lets the ref be
        /// omitted on ComImport interfaces, in which case a temporary is passed and any write-back
        /// is lost.
        /// </summary>
        [DispId(0x0002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Select([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional, In()] int maxEntries);

        [DispId(0x0002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMitTitel([MarshalAs(UnmanagedType.BStr)] string titel, [Optional, In()] [MarshalAs(UnmanagedType.Struct)] object preselect);

        [DispId(0x0002000d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList AuswahlMaxMitTitel(int anzahl, [MarshalAs(UnmanagedType.BStr)] string titel, [Optional, In()] [MarshalAs(UnmanagedType.Struct)] object preselect);

        [DispId(0x0002000e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList SelectOrdered([MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);

        [DispId(0x0002000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList FilteredBy([MarshalAs(UnmanagedType.BStr)] string query, [Optional, MarshalAs(UnmanagedType.Struct)] ref object paramArray);

        [DispId(0x00020010)]
        void DisableEditFunctions();

        /// <summary>
        /// None of these three arguments is marked Optional, so late-bound callers must pass each
        /// one.
        /// </summary>
        [DispId(0x00020011)]
        bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch), In()] object wartung, [MarshalAs(UnmanagedType.Struct), In()] object makeBackup, [MarshalAs(UnmanagedType.Struct), In()] object progressTitle);

        /// <summary>
        /// Unlike the Select family, this returns an untyped IDispatch and its paramArray is
        /// required.
        /// </summary>
        [DispId(0x00020012)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch), In()] object wartung, [MarshalAs(UnmanagedType.BStr)] string title, [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);

        /// <summary>
        /// The middle argument needs the @ prefix because object is a C# keyword.
        /// </summary>
        [DispId(0x00020013)]
        void UpdateAllObservers([Optional, In(), MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In(), MarshalAs(UnmanagedType.Struct)] object @object, [Optional, In(), MarshalAs(UnmanagedType.Struct)] object action);

        /// <summary>
        /// Insert, InsertAt and Remove each return a bool and take the element as an IDispatch
        /// pointer.
        /// </summary>
        [DispId(0x00020014)]
        bool Insert([MarshalAs(UnmanagedType.IDispatch), In()] object toAdd);

        [DispId(0x00020015)]
        bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch), In()] object toAdd);

        [DispId(0x00020016)]
        bool Remove([MarshalAs(UnmanagedType.IDispatch), In()] object toRemove);

        [DispId(0x00030002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(0x00030003)]
        bool IsNull();
    }
    
    /// <summary>
    /// IBuchungsEinstellungen
    /// </summary>
    [Guid("1f96a2df-6eb7-4622-9db8-531b0d400dee")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface IBuchungsEinstellungen
    {
        
        /// <summary>
        /// Repeats ID13Einstellungen's members and DispIds exactly, differing only in the interface
        /// Guid.
        /// </summary>
        [DispId(0x00010004)]
        bool CheckOut();

        [DispId(0x00010005)]
        void CheckIn();

        [DispId(0x00010006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch), In()] object @object);

        [DispId(0x00010007)]
        bool IsRemoved();

        [DispId(0x00010008)]
        void UndoCheckOut();

        [DispId(0x00010009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [DispId(0x0001000A)]
        bool IsPersistent();

        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [DispId(65548)]
        void UpdateAllObservers([Optional, In(), MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In(), MarshalAs(UnmanagedType.Struct)] object action);

        [DispId(65549)]
        void SaveChanges();

        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(131075)]
        bool IsNull();
    }
    
    /// <summary>
    /// IBezugsperson
    /// </summary>
    [Guid("78e89a06-ebb8-4c5b-b2d4-59d2536b80a2")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface IBezugsperson
    {
        
        /// <summary>
        /// Also matches ID13Einstellungen member for member and DispId for DispId, under its own
        /// Guid.
        /// </summary>
        [DispId(0x00010004)]
        bool CheckOut();

        [DispId(0x00010005)]
        void CheckIn();

        [DispId(0x00010006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch), In()] object @object);

        [DispId(0x00010007)]
        bool IsRemoved();

        [DispId(0x00010008)]
        void UndoCheckOut();

        [DispId(0x00010009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [DispId(0x0001000A)]
        bool IsPersistent();

        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [DispId(65548)]
        void UpdateAllObservers([Optional, In(), MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In(), MarshalAs(UnmanagedType.Struct)] object action);

        [DispId(65549)]
        void SaveChanges();

        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(131075)]
        bool IsNull();
    }
}
