/*
 * Declares five COM dispatch interfaces that let .NET code call objects living in a COM server.
 * Because each is marked as an IDispatch interface, the runtime makes every call through
 * IDispatch::Invoke using the member's DispId, not a vtable slot, so member order is irrelevant
 * but each DispId must match what the server expects. All five share twelve members, from CheckIn
 * and CheckOut to UpdateAllObservers, and each adds its own accessors. Strings cross as BSTR,
 * loosely typed arguments as VARIANT, and returned objects as COM interfaces the runtime wraps.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    using TMScript;
    using Scripting;

    /// <summary>
    /// ComImport with this Guid makes the type a COM interface: casting a runtime-callable wrapper
    /// to it asks the COM object, through QueryInterface, for this interface identifier.
    /// InterfaceType 2 is the IDispatch-only kind, and TypeLibType 0x1000 marks it as dispatchable,
    /// so calls are resolved by DispId at run time.
    /// </summary>
    [ComImport, Guid("1F94495B-D5F2-11D2-96C3-00400564C3EC"), TypeLibType((short) 0x1000), InterfaceType((short) 2)]
    public interface IGOAEZiffer
    {
        /// <summary>
        /// The twelve shared members here use DispIds in the 0x3xxxx and 0x4xxxx ranges, while the
        /// other four interfaces use 0x1xxxx and 0x2xxxx for the same names. For example, CheckIn
        /// is 0x30005 here but 0x10005 elsewhere, and 0x10005 here is InsertWunschzusatz. A DispId
        /// therefore means something only within its own interface and can't be copied between
        /// these declarations.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30005)]
        void CheckIn();
        /// <summary>
        /// The returned COM object is marshalled as an interface pointer and wrapped as StringList,
        /// so the caller gets a runtime wrapper around the server's list and no managed copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)][return: MarshalAs(UnmanagedType.Interface)]
        StringList ErlaubtePKZMitErlaeuterung();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)][return: MarshalAs(UnmanagedType.Interface)]
        StringList ErlaubtePositionskennzeichen();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        void ClearWunschzusatzTypenInhalte();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30004)]
        bool CheckOut();
        /// <summary>
        /// The money value comes back as a COM interface wrapped as TMMoney, handled in the same
        /// way as the StringList returns above.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)][return: MarshalAs(UnmanagedType.Interface)]
        TMMoney KhSachkosten();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// Both strings travel as BSTR. The entry's type and content go in as separate arguments,
        /// and the bool result is whatever the server reports for the insert.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        bool InsertWunschzusatz([MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        bool IsGo88();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        bool IsGo96();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        bool IsDKGNT();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x40003)]
        bool IsNull();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30007)]
        bool IsRemoved();
        /// <summary>
        /// The argument is marshalled as an IDispatch pointer, so only an object that exposes
        /// IDispatch, such as another wrapper from this server, can be passed to the comparison.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000a)]
        bool IsPersistent();
        /// <summary>
        /// This removal takes an int index, while Wunschzusatz, WunschzusatzTyp and
        /// WunschzusatzInhalt take a short. An int index from C# needs an explicit cast before it
        /// can be passed to those members, and values above 32767 can't be expressed there at all.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool removeAtWunschzusatz(int index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000d)]
        void SaveChanges();
        /// <summary>
        /// This overload takes an index plus a type and content pair, unlike InsertWunschzusatz,
        /// which takes only the pair. Both strings are marshalled as BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool Wunschzusatz(short zeroBasedIndex, [MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [MarshalAs(UnmanagedType.BStr)] string zusatzInhalt);
        /// <summary>
        /// The index is a 16-bit short. The content string for an entry comes back as a BSTR, which
        /// the marshaller turns into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string WunschzusatzInhalt(short zeroBasedIndex);
        /// <summary>
        /// This reads the type string at the same short index that WunschzusatzInhalt reads the
        /// content from, so a caller reading both uses one index value for the pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)][return: MarshalAs(UnmanagedType.BStr)]
        string WunschzusatzTyp(short zeroBasedIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30008)]
        void UndoCheckOut();
        /// <summary>
        /// Both arguments are marked Optional and travel as VARIANT, so any managed value the
        /// marshaller can turn into a VARIANT can be passed. C# callers may omit either one, and
        /// for an omitted VARIANT parameter a missing-argument marker is sent.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x3000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
    }

    /// <summary>
    /// This interface has the same dispatchable, IDispatch-only layout as IGOAEZiffer, but under
    /// its own interface identifier. Its shared members use the DispId numbering that also appears
    /// in IGebuehrennummerZusatz, IGebuehrenwert and IGeburtsDaten.
    /// </summary>
    [ComImport, Guid("09885412-3B2B-11D2-95FE-00400564C3EC"), InterfaceType((short) 2), TypeLibType((short) 0x1000)]
    public interface IGebuehrennummer
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        /// <summary>
        /// AsString sits at DispId 4 here but at 2 in IGebuehrennummerZusatz and 6 in
        /// IGeburtsDaten, so the same name maps to a different dispatch number in each interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// The type is a required BSTR, while the content is an optional VARIANT. C# callers can
        /// leave it out or pass any value the marshaller can convert into a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void insertZusatz([MarshalAs(UnmanagedType.BStr)] string zusatzTyp, [Optional, MarshalAs(UnmanagedType.Struct)] object inhalt);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        /// <summary>
        /// The index is a 16-bit short, as in IGOAEZiffer's read accessors, so an int index needs
        /// an explicit cast here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        bool removeZusatzAt(short index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
    }

    /// <summary>
    /// This is another dispatchable COM interface with its own identifier. Apart from the shared
    /// members, it adds a short-valued member and two bool queries.
    /// </summary>
    [ComImport, TypeLibType((short) 0x1000), InterfaceType((short) 2), Guid("48C4CEC2-3CD2-11D2-9601-00400564C3EC")]
    public interface IGebuehrennummerZusatz
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        short Feldkennung();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        bool IstKassenRelevant();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        bool IstPrivatRelevant();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
    }
    
    /// <summary>
    /// This is a dispatchable COM interface with the shared members and one extra bool query,
    /// IsMoney, at DispId 3.
    /// </summary>
    [ComImport, TypeLibType((short) 0x1000), Guid("01FE2742-74D9-4605-AD4F-9D41371B9802"), InterfaceType((short) 2)]
    public interface IGebuehrenwert
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        bool IsMoney();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
    }

    /// <summary>
    /// This is a dispatchable COM interface with the shared members and two formatting calls, AsAge
    /// and AsString, both of which return BSTR strings.
    /// </summary>
    [ComImport, InterfaceType((short) 2), Guid("674DD77D-B8C5-11D1-945B-0040055DBCBC"), TypeLibType((short) 0x1000)]
    public interface IGeburtsDaten
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        /// <summary>
        /// A DateTime with no MarshalAs setting is marshalled as an OLE Automation DATE. The
        /// parameter is declared optional, so callers may leave the reference date out.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)][return: MarshalAs(UnmanagedType.BStr)]
        string AsAge([Optional] DateTime refDate);
        /// <summary>
        /// The format string is optional and goes across as a BSTR when supplied, and the formatted
        /// result comes back as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)][return: MarshalAs(UnmanagedType.BStr)]
        string AsString([Optional, MarshalAs(UnmanagedType.BStr)] string formatStr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10007)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000d)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        /// <summary>
        /// As in the other four interfaces, both observer arguments are optional VARIANTs, and this
        /// member keeps the DispId 0x1000c it has in IGebuehrennummer, IGebuehrennummerZusatz and
        /// IGebuehrenwert.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
    }
}
