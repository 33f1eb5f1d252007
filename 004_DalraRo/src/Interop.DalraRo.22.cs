/*
 * Declares five COM dispatch interfaces of an external automation server so that managed code can
 * call it by late binding. Each call goes through IDispatch using the DispId on its member, with
 * strings passed as BSTR and loosely typed values as VARIANT. Nothing is implemented here: the
 * runtime wraps a COM object in a runtime callable wrapper, and casting that wrapper to one of
 * these types asks the object for the interface's GUID. ISprechstundenbedarf,
 * IStationaereBehandlung and ISterbedaten repeat one shared member set, and IStringList's Copy and
 * Auswahl methods return further StringList objects that can be passed to the next call.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// TypeLibType 4096 is the dispatchable type flag and InterfaceType 2 is InterfaceIsIDispatch,
    /// so members are bound by DispId through IDispatch::Invoke and not by vtable slot. Reordering
    /// members here therefore changes nothing, but each DispId must equal the server's, or the call
    /// reaches another member or none. With ComImport, the GUID is the interface ID requested when
    /// a COM object is cast to this type, and an object that lacks it makes the cast throw
    /// InvalidCastException.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("D7397932-5B34-4F52-814C-23AC0B533AB4")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface ISprechstundenbedarf
    {
        
        /// <summary>
        /// DispId 65545 is also used by RefAsString in IStationaereBehandlung and ISterbedaten. A
        /// DispId only has meaning inside its own interface, so IDs must not be copied from one
        /// interface to another, even for members with the same name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsEmpty();
        
        /// <summary>
        /// Both the separator and the result cross as BSTR, and a null C# string is sent as a null
        /// BSTR. How sep is placed in the text is decided by the server.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string AsString([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sep);
        
        /// <summary>
        /// From here to SaveChanges, the members match IStationaereBehandlung and ISterbedaten in
        /// name and signature. Their DispIds are 196612 to 196621 here but 65540 to 65549 there, so
        /// one helper cannot serve all three with a single ID table. CheckOut returns a bool, while
        /// CheckIn and UndoCheckOut return void and give the caller nothing to test.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196612)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [System.Runtime.InteropServices.DispIdAttribute(196613)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CheckIn();
        
        /// <summary>
        /// The @ prefix lets the parameter keep the C# keyword object as its name. The argument is
        /// marshaled as an IDispatch pointer, not as a VARIANT, so it must be an object that can be
        /// handed to COM through IDispatch.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196614)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsSame([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        [System.Runtime.InteropServices.DispIdAttribute(196615)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [System.Runtime.InteropServices.DispIdAttribute(196616)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        /// <summary>
        /// Takes no separator, unlike AsString above. The BSTR result comes back as a managed
        /// string.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(196617)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(196618)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        /// <summary>
        /// HasDBType and HasType both take one name as a BSTR and return a bool. They have separate
        /// DispIds, so the server handles them as different members, and one cannot be called in
        /// place of the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196619)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both parameters are optional VARIANTs. If a C# caller omits them, the compiler passes
        /// Type.Missing, which reaches the server as a not-supplied argument. Passing null instead
        /// sends an empty VARIANT, which is a different value on the wire.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196620)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        [System.Runtime.InteropServices.DispIdAttribute(196621)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull are 262146 and 262147 here, 131074 and 131075 in the next two
        /// interfaces, and 65538 and 65539 in IStringList. The IDs jump after SaveChanges, so the
        /// ID for any added member has to be read from the server, not counted on from its
        /// neighbours.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(262146)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        [System.Runtime.InteropServices.DispIdAttribute(262147)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    
    /// <summary>
    /// Declares the twelve shared members without IsEmpty and AsString, and has no base interface.
    /// The three record interfaces therefore have no common C# type, and code that handles all of
    /// them needs a separate cast for each. The GUID differs from the others, so an object that
    /// supports only one of these interfaces fails the cast to the rest.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("E1ADC163-82D6-11D3-9771-00400564C3EC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface IStationaereBehandlung
    {
        
        /// <summary>
        /// DispIds run from 65540 to 65549 through SaveChanges, and HasType and IsNull follow at
        /// 131074 and 131075. The table is the same in ISterbedaten.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CheckIn();
        
        [System.Runtime.InteropServices.DispIdAttribute(65542)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsSame([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        /// <summary>
        /// Like RefAsString in ISprechstundenbedarf, this takes nothing and returns a BSTR, but at
        /// DispId 65545 instead of 196617.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// As in ISprechstundenbedarf, omitted arguments go to the server as Type.Missing, while
        /// explicit nulls go as empty VARIANTs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    
    /// <summary>
    /// Matches IStationaereBehandlung member for member, DispIds included, but has its own GUID. A
    /// reference of one type cannot be assigned to the other, and each needs its own cast from the
    /// COM object.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("23D5C353-2455-11D6-98A8-0050BAC81CEF")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface ISterbedaten
    {
        
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CheckIn();
        
        /// <summary>
        /// The argument must be passable as IDispatch, the same rule as IsSame in the other two
        /// record interfaces.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65542)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsSame([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both optional VARIANT parameters behave as in the other interfaces: omitted arguments
        /// arrive as not supplied, and nulls arrive as empty.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    
    /// <summary>
    /// Declares only two members. Its DispIds 15 and 16 also appear in IStringList, on
    /// AuswahlMitTitel and AuswahlMaxMitTitel, which causes no conflict because each interface is
    /// dispatched separately.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("10820FA2-86C7-437D-AAFA-6F3A0F3E56DD")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface IStringAuswahl
    {
        
        /// <summary>
        /// Takes no arguments and returns only a bool, unlike the Auswahl methods of IStringList,
        /// which take options and return a StringList.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Auswahl();
        
        /// <summary>
        /// Both arguments are BSTRs in the order iHelpFileName, iCodedEntryPoint. Swapping them
        /// still compiles because both are strings, so the order must be kept by hand. The same
        /// method in IStringList uses DispId 17, not 16.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetHelpItem([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string iHelpFileName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string iCodedEntryPoint);
    }
    
    /// <summary>
    /// Declares twenty members: list editing, indexed access through the default member, searching,
    /// and selection calls that each return a new StringList. As with the other interfaces, each
    /// call binds by its DispId, and the index base and range are set by the server, not here.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("AC635691-BF31-11D1-B93C-00400560088A")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface IStringList
    {
        
        /// <summary>
        /// Has the same shape as ISprechstundenbedarf.AsString but uses DispId 2 and names the
        /// parameter separator. The result is a BSTR converted to a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string AsString([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string separator);
        
        /// <summary>
        /// Appends by value alone, whereas InsertAt further down needs an index before the value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string value);
        
        /// <summary>
        /// get__Item and set__Item both use DispId 0, the standard DISPID_VALUE default member, and
        /// the server tells them apart by the invoke kind, get or put. SpecialName marks them as
        /// property accessor methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get__Item(int index);
        
        /// <summary>
        /// The index comes first and the new string p1 second.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set__Item(int index, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clear();
        
        /// <summary>
        /// includeAttr and excludeAttr are optional ints. When omitted from C#, each is passed as 0
        /// and not as a missing argument, because the compiler supplies default(int) for an
        /// optional value-type parameter with no declared default. The server decides how fileSpec
        /// is matched and what the bool result reports.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Directory([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string fileSpec, [System.Runtime.InteropServices.OptionalAttribute()] int includeAttr, [System.Runtime.InteropServices.OptionalAttribute()] int excludeAttr);
        
        /// <summary>
        /// RemoveAt and InsertAt take an int index whose base and valid range are set by the
        /// server. Nothing here checks the index before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAt(int index);
        
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertAt(int index, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string value);
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Sort();
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsEmpty();
        
        /// <summary>
        /// Contains returns a bool for a value, while index below returns an int position for it.
        /// Neither states what happens with duplicate values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool Contains([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string value);
        
        /// <summary>
        /// The method is named index in lower case, which is also a parameter name in get__Item,
        /// RemoveAt and InsertAt. What it returns for a value not in the list is left to the
        /// server.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int index([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string value);
        
        /// <summary>
        /// Returns a StringList marshaled as an interface pointer and wrapped by the runtime.
        /// Whether the copy shares anything with this list is decided by the server.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        StringList Copy();
        
        /// <summary>
        /// All four Auswahl variants end with preselect, loeschenErlaubt and
        /// buchstabensucheErlaubt. When omitted from C#, preselect arrives as Type.Missing, but the
        /// two bools arrive as false, because a bool has no way to mark itself as not supplied.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        StringList Auswahl([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect, [System.Runtime.InteropServices.OptionalAttribute()] bool loeschenErlaubt, [System.Runtime.InteropServices.OptionalAttribute()] bool buchstabensucheErlaubt);
        
        /// <summary>
        /// Adds a required int anzahl before the shared optional tail. Otherwise it is called the
        /// same way as Auswahl.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        StringList AuswahlMax(int anzahl, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect, [System.Runtime.InteropServices.OptionalAttribute()] bool loeschenErlaubt, [System.Runtime.InteropServices.OptionalAttribute()] bool buchstabensucheErlaubt);
        
        /// <summary>
        /// Adds a required BSTR titel before the optional tail. A null titel goes to the server as
        /// a null BSTR.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        StringList AuswahlMitTitel([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string titel, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect, [System.Runtime.InteropServices.OptionalAttribute()] bool loeschenErlaubt, [System.Runtime.InteropServices.OptionalAttribute()] bool buchstabensucheErlaubt);
        
        /// <summary>
        /// Requires anzahl and then titel. A call such as AuswahlMaxMitTitel(3, "x") compiles, but
        /// AuswahlMaxMitTitel("x", 3) does not, because string and int do not convert.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        StringList AuswahlMaxMitTitel(int anzahl, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string titel, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect, [System.Runtime.InteropServices.OptionalAttribute()] bool loeschenErlaubt, [System.Runtime.InteropServices.OptionalAttribute()] bool buchstabensucheErlaubt);
        
        /// <summary>
        /// Same signature as IStringAuswahl.SetHelpItem but at DispId 17. The calls go to different
        /// members of different interfaces.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetHelpItem([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string iHelpFileName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string iCodedEntryPoint);
        
        /// <summary>
        /// HasType and IsNull sit at 65538 and 65539, apart from the list members that run from 0
        /// to 17.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65538)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        [System.Runtime.InteropServices.DispIdAttribute(65539)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
