/*
 * Declares late-bound COM dispatch interfaces so managed code can call members on objects from an
 * external COM component by name and dispatch ID. The runtime converts strings to and from BSTR,
 * bool results from VT_BOOL, and optional object arguments to and from VARIANT.
 * IKarteiLangrezeptEintrag, IKarteiOphthEintrag, IKarteiSoundEintrag and IKarteiTextEintrag share
 * one block of members with identical dispatch IDs, so a caller can invoke those members the same
 * way on any of them. IKarteiOphthEintrag adds keyed value access on top of that shared block.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID is the interface ID the runtime queries for when a COM object is cast to this type.
    /// Because the interface is IDispatch-only, each call goes through IDispatch::Invoke with the
    /// DispId, so member order here does not matter. Changing a DispId or the GUID breaks binding.
    /// </summary>
    [ComImport()]
    [GuidAttribute("0B245758-CA58-11D2-96B5-00400564C3EC")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiLangrezeptEintrag
    {
        /// <summary>
        /// The DispIds in this shared block fall into the 65540, 131076 and 196610 ranges. The same
        /// values are reused in every entry interface below, so they must stay in sync with the
        /// component's type library.
        /// </summary>
        [PreserveSig()]
        [DispId(65540)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();

        [PreserveSig()]
        [DispId(65541)]
        bool IsEmpty();

        /// <summary>
        /// CheckOut returns its success as bool, converted from the VARIANT_BOOL the dispatch call
        /// yields. The interface itself enforces no pairing with CheckIn or UndoCheckOut.
        /// </summary>
        [PreserveSig()]
        [DispId(131076)]
        bool CheckOut();

        [PreserveSig()]
        [DispId(131077)]
        void CheckIn();

        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so any COM-visible object or RCW can
        /// be passed, including another interface from this set.
        /// </summary>
        [PreserveSig()]
        [DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [PreserveSig()]
        [DispId(131079)]
        bool IsRemoved();

        [PreserveSig()]
        [DispId(131080)]
        void UndoCheckOut();

        [PreserveSig()]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [PreserveSig()]
        [DispId(131082)]
        bool IsPersistent();

        [PreserveSig()]
        [DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both parameters are VARIANTs. When a C# caller omits an [Optional] object parameter, the
        /// compiler passes Type.Missing, which reaches COM as a missing-parameter VARIANT rather
        /// than as null.
        /// </summary>
        [PreserveSig()]
        [DispId(131084)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);

        [PreserveSig()]
        [DispId(131085)]
        void SaveChanges();

        /// <summary>
        /// HasType and IsNull use DispIds 196610 and 196611 here. IKarteiLeser declares members
        /// with the same names at different DispIds.
        /// </summary>
        [PreserveSig()]
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig()]
        [DispId(196611)]
        bool IsNull();
    }

    /// <summary>
    /// This is a separate dispatch interface with its own GUID. It exposes only a type test and a
    /// null test, so it cannot stand in for the entry interfaces through their shared DispIds.
    /// </summary>
    [ComImport()]
    [GuidAttribute("78DBF632-7ECE-11D2-964A-00400564C3EC")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiLeser
    {
        /// <summary>
        /// DispIds 65538 and 65539 differ from the entry interfaces' HasType and IsNull, so calls
        /// made through this interface reach different dispatch members.
        /// </summary>
        [PreserveSig()]
        [DispId(65538)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig()]
        [DispId(65539)]
        bool IsNull();
    }

    /// <summary>
    /// Members with DispIds 2 to 12 are specific to this interface. From AsString onward it repeats
    /// the shared entry block with unchanged DispIds.
    /// </summary>
    [ComImport()]
    [GuidAttribute("E0C0DDD7-BA6A-4A5A-8E67-62CD5E70E106")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiOphthEintrag
    {
        [PreserveSig()]
        [DispId(2)]
        void ClearWerte();

        /// <summary>
        /// SpecialName and the get_ prefix mark a parameterized property getter. C# cannot declare
        /// it as an indexed property, so callers invoke get_AnzahlBeiAuge directly. Unlike the
        /// keyed members below, its zuordnung argument is required.
        /// </summary>
        [PreserveSig()]
        [SpecialName()]
        [DispId(10)]
        int get_AnzahlBeiAuge([MarshalAs(UnmanagedType.BStr)] string zuordnung);

        [PreserveSig()]
        [DispId(3)]
        bool DoComplete();

        [PreserveSig()]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsControlString([MarshalAs(UnmanagedType.BStr)] string anzeigeOption);

        /// <summary>
        /// key and value are passed as BSTRs. If a C# caller omits the optional zuordnung, it gets
        /// default(string), which is null and goes out as a null BSTR. The bool reports the
        /// component's result for the insert.
        /// </summary>
        [PreserveSig()]
        [DispId(5)]
        bool InsertWert([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] string value, [MarshalAs(UnmanagedType.BStr)] [Optional()] string zuordnung);

        [PreserveSig()]
        [DispId(6)]
        bool RemoveWert([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] [Optional()] string zuordnung);

        [PreserveSig()]
        [DispId(7)]
        bool HasWertname([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] [Optional()] string zuordnung);

        /// <summary>
        /// get_inhalt and get_Wert are both parameterized property getters keyed by key plus an
        /// optional zuordnung. They have distinct DispIds, 11 and 12, so they reach different
        /// dispatch members.
        /// </summary>
        [PreserveSig()]
        [SpecialName()]
        [DispId(11)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_inhalt([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] [Optional()] string zuordnung);

        [PreserveSig()]
        [SpecialName()]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Wert([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] [Optional()] string zuordnung);

        /// <summary>
        /// SetWert takes the same key, value and optional zuordnung as InsertWert but returns
        /// nothing, so its outcome is not visible to the caller.
        /// </summary>
        [PreserveSig()]
        [DispId(8)]
        void SetWert([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] string value, [MarshalAs(UnmanagedType.BStr)] [Optional()] string zuordnung);

        /// <summary>
        /// The shared entry block starts here. Its DispIds must match those in
        /// IKarteiLangrezeptEintrag exactly for code that treats entries uniformly.
        /// </summary>
        [PreserveSig()]
        [DispId(65540)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();

        [PreserveSig()]
        [DispId(65541)]
        bool IsEmpty();

        [PreserveSig()]
        [DispId(131076)]
        bool CheckOut();

        [PreserveSig()]
        [DispId(131077)]
        void CheckIn();

        [PreserveSig()]
        [DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [PreserveSig()]
        [DispId(131079)]
        bool IsRemoved();

        [PreserveSig()]
        [DispId(131080)]
        void UndoCheckOut();

        [PreserveSig()]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [PreserveSig()]
        [DispId(131082)]
        bool IsPersistent();

        [PreserveSig()]
        [DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [PreserveSig()]
        [DispId(131084)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);

        [PreserveSig()]
        [DispId(131085)]
        void SaveChanges();

        [PreserveSig()]
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig()]
        [DispId(196611)]
        bool IsNull();
    }

    /// <summary>
    /// Identical in members and DispIds to the shared entry block, with a different GUID. A cast to
    /// this interface succeeds only on objects that answer QueryInterface for this ID.
    /// </summary>
    [ComImport()]
    [GuidAttribute("662274C8-2355-4212-B024-9630D818434F")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiSoundEintrag
    {
        [PreserveSig()]
        [DispId(65540)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();

        [PreserveSig()]
        [DispId(65541)]
        bool IsEmpty();

        [PreserveSig()]
        [DispId(131076)]
        bool CheckOut();

        [PreserveSig()]
        [DispId(131077)]
        void CheckIn();

        [PreserveSig()]
        [DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [PreserveSig()]
        [DispId(131079)]
        bool IsRemoved();

        [PreserveSig()]
        [DispId(131080)]
        void UndoCheckOut();

        [PreserveSig()]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [PreserveSig()]
        [DispId(131082)]
        bool IsPersistent();

        [PreserveSig()]
        [DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [PreserveSig()]
        [DispId(131084)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);

        [PreserveSig()]
        [DispId(131085)]
        void SaveChanges();

        [PreserveSig()]
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig()]
        [DispId(196611)]
        bool IsNull();
    }

    /// <summary>
    /// Like IKarteiSoundEintrag, this interface carries only the shared entry block under its own
    /// GUID. Text entries therefore expose no keyed value access through this interface.
    /// </summary>
    [ComImport()]
    [GuidAttribute("ABA33CA2-302A-11D2-95F4-00400564C3EC")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface IKarteiTextEintrag
    {
        [PreserveSig()]
        [DispId(65540)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();

        [PreserveSig()]
        [DispId(65541)]
        bool IsEmpty();

        [PreserveSig()]
        [DispId(131076)]
        bool CheckOut();

        [PreserveSig()]
        [DispId(131077)]
        void CheckIn();

        [PreserveSig()]
        [DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [PreserveSig()]
        [DispId(131079)]
        bool IsRemoved();

        [PreserveSig()]
        [DispId(131080)]
        void UndoCheckOut();

        [PreserveSig()]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [PreserveSig()]
        [DispId(131082)]
        bool IsPersistent();

        [PreserveSig()]
        [DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// As in the other entry interfaces, both VARIANT parameters are optional, so a C# caller
        /// can call UpdateAllObservers with no arguments.
        /// </summary>
        [PreserveSig()]
        [DispId(131084)]
        void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);

        [PreserveSig()]
        [DispId(131085)]
        void SaveChanges();

        /// <summary>
        /// A type name string is checked by the component, and the bool is converted from the
        /// dispatch result.
        /// </summary>
        [PreserveSig()]
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig()]
        [DispId(196611)]
        bool IsNull();
    }
}
