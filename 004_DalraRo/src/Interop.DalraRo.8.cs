/*
 * Declares managed views of four COM objects that are reached only through IDispatch late binding.
 * The runtime turns each call on these interfaces into IDispatch::Invoke using the DispId in the
 * member's attribute, so those numbers decide which server member runs, not the method order or
 * the names. Every interface carries one shared block of members (CheckOut, CheckIn, IsSame,
 * IsRemoved, UndoCheckOut, RefAsString, IsPersistent, HasDBType, UpdateAllObservers, SaveChanges,
 * HasType, IsNull). Three of them add their own members for clearing, inserting and removing
 * entries. The objects come from elsewhere as COM objects and are cast to these types; no state
 * lives here, only in the server object behind the runtime callable wrapper.
 */
namespace DalraRo
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ComImport tells the runtime that a COM object supplies the implementation. Casting a wrapped
    /// server object to this type makes the runtime call QueryInterface with the Guid below, and an
    /// object that does not answer to it makes the cast throw InvalidCastException.
    /// InterfaceIsIDispatch means no vtable layout is assumed and every call goes through Invoke.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("213BF61C-BD7B-11D1-9462-0040055DBCBC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IBehandlungsfallStatistik
    {
        /// <summary>
        /// The PreserveSig and InternalCall flags, repeated on every member, leave the body to the
        /// runtime's COM call path. DispId 7 is the only link to the server member, so changing it
        /// or giving it to another member calls a different server member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void ClearMedikamentenkosten();
        
        /// <summary>
        /// The summand crosses as a COM interface pointer to a TMScript money object, so the
        /// argument has to be such an object. Each of the three cost kinds here is a pair: a
        /// parameterless Clear and then an Add with the next DispId (7/8, 9/10, 11/12).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void AddMedikamentenkosten([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TMScript.TMMoney summand);
        
        /// <summary>
        /// This is the second Clear/Add pair; its DispIds 9 and 10 sit between the other two pairs
        /// and must stay distinct from them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void ClearHeilmittelkosten();
        
        /// <summary>
        /// The money value goes over as an interface pointer, like the other Add members. Adding
        /// happens inside the server, and no total comes back through this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        void AddHeilmittelkosten([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TMScript.TMMoney summand);
        
        /// <summary>
        /// This is the third pair, at DispIds 11 and 12. Nothing in this interface reads the
        /// accumulated amounts back, so any reading goes through some other member of the server
        /// object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void ClearHilfsmittelkosten();
        
        /// <summary>
        /// The summand is marshaled the same way as in the two other Add members. A call with the
        /// wrong TMMoney object cannot be detected here because the method returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void AddHilfsmittelkosten([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TMScript.TMMoney summand);
        
        /// <summary>
        /// This is the start of the shared block, which in this interface uses DispIds 65540 to
        /// 65549 and then 131074 and 131075. The bool result comes back in the Invoke result
        /// VARIANT and is converted by the runtime; it is the only thing the member reports, so a
        /// caller that ignores it cannot tell the two outcomes apart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        bool CheckOut();
        
        /// <summary>
        /// No result is returned, so the caller cannot see from this call whether it had any effect
        /// on the server; DispId 65541 directly follows CheckOut's.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        void CheckIn();
        
        /// <summary>
        /// The argument is passed as a raw IDispatch pointer, so whatever is passed must be
        /// callable through IDispatch. The comparison is made by the server, not by .NET reference
        /// equality on the wrappers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65542)]
        bool IsSame([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// The answer comes entirely from the server's own state; the call takes no arguments and
        /// changes nothing visible here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        bool IsRemoved();
        
        /// <summary>
        /// The member is parameterless and void, like CheckIn; it differs from CheckIn only by its
        /// DispId, 65544, so mixing up the two numbers would swap the calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        void UndoCheckOut();
        
        /// <summary>
        /// The server returns a BSTR. The runtime copies it into a managed string and frees the
        /// BSTR, so the caller gets an ordinary string and owns no native memory.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        /// <summary>
        /// The bool is converted from the Invoke result like the other queries in the block; the
        /// server's state decides it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        bool IsPersistent();
        
        /// <summary>
        /// The name crosses as a BSTR. A null string crosses as a null BSTR, and how that is
        /// answered is decided on the server side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Struct marshaling sends each object argument as a VARIANT, so any type that converts to
        /// a VARIANT is accepted. Both parameters are Optional; passing
        /// System.Reflection.Missing.Value sends a VT_ERROR VARIANT with DISP_E_PARAMNOTFOUND,
        /// which is the COM form of an omitted argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        void UpdateAllObservers(
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, 
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// This member has no arguments and no result, so all its effects happen in the server
        /// object and nothing returns to the caller to confirm them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        void SaveChanges();
        
        /// <summary>
        /// HasType jumps to DispId 131074, away from HasDBType at 65547, so the two type queries
        /// are not neighbours in the numbering even though they sit close in the source.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        bool HasType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// The last member of the shared block is at DispId 131075; as with every member here, only
        /// that number ties it to the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        bool IsNull();
    }
    
    /// <summary>
    /// This interface carries only the shared block, with the same DispIds as the shared part of
    /// the interface above. Its Guid is different, though, so the runtime treats the two as
    /// unrelated types, and a successful cast to one says nothing about a cast to the other.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("213BF614-BD7B-11D1-9462-0040055DBCBC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IBelegSchein
    {
        /// <summary>
        /// Here CheckOut is the first member, so in this interface the shared block has no other
        /// members before it; its DispId is again 65540.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        bool CheckOut();
        
        /// <summary>
        /// The void signature means the call gives no result back; any failure has to come from the
        /// runtime's Invoke path.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        void CheckIn();
        
        /// <summary>
        /// The marshaling matches the other IsSame members: an IDispatch pointer in, a converted
        /// bool out, and the comparison done by the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65542)]
        bool IsSame([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// This query is parameterless and reads server state. Its DispId 65543 matches the other
        /// interfaces that use the 65540 numbering.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        bool IsRemoved();
        
        /// <summary>
        /// This is kept at DispId 65544 so that it stays distinct from CheckIn's 65541, which has
        /// the same empty signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        void UndoCheckOut();
        
        /// <summary>
        /// The BSTR result is copied into a managed string and freed by the runtime, as in every
        /// RefAsString here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        /// <summary>
        /// The bool comes back through the Invoke result and reflects only what the server reports.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        bool IsPersistent();
        
        /// <summary>
        /// A null or empty name still crosses as a BSTR; the answer for such input is decided on
        /// the server side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both arguments are Optional VARIANTs. A caller may pass any VARIANT-convertible value or
        /// Missing.Value for either one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        void UpdateAllObservers(
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, 
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// Calls take no arguments and return nothing; DispId 65549 closes the first run of shared
        /// numbers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        void SaveChanges();
        
        /// <summary>
        /// DispId 131074 starts the second run of shared numbers, the same as in the other
        /// interfaces that place the shared block at 65540.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        bool HasType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// The block ends at DispId 131075; a member added after it would need a number the server
        /// actually exposes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        bool IsNull();
    }
    
    /// <summary>
    /// Beyond the shared block, this interface adds members at DispIds 16 to 30 that manage several
    /// server-side collections, each with insert, remove and clear members, plus three single
    /// members. Its Guid comes from a different numbering range than the first two interfaces,
    /// which does not matter to the runtime beyond the QueryInterface check.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("58BBCD72-F30E-11D2-96DB-00400564C3EC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IBenutzer
    {
        /// <summary>
        /// The new entry crosses as the interface pointer of a praxisarzt object. The bool result
        /// is the only sign of how the insert went, so callers should check it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        bool insertArzt([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] praxisarzt neuerBenutzerArzt);
        
        /// <summary>
        /// Here the entry is a plain string sent as a BSTR rather than an object. A null string
        /// arrives as a null BSTR, and its handling is left to the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        bool insertRecht([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string neuesBenutzerRecht);
        
        /// <summary>
        /// This pairs with insertArzt and takes the same kind of interface pointer. Which entry
        /// counts as a match is decided by the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        bool removeArzt([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] praxisarzt benutzerArzt);
        
        /// <summary>
        /// This is the string counterpart of removeArzt; the server compares the value passed
        /// against its stored entries.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        bool removeRecht([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string benutzerRecht);
        
        /// <summary>
        /// The call clears a whole collection in one call with no result, unlike the single
        /// removes, which report a bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void clearAerzte();
        
        /// <summary>
        /// This clears the collection that insertRecht and removeRecht edit, at DispId 21, directly
        /// after clearAerzte's 20.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        void clearRechte();
        
        /// <summary>
        /// The member takes no arguments and returns nothing, so any input it needs is gathered by
        /// the server itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        void KennwortAendern();
        
        /// <summary>
        /// This starts a second clear/insert/remove group, at DispIds 23 to 25, whose entries are
        /// typed only as generic TMScript objects.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        void clearBehandlungseinrichtungen();
        
        /// <summary>
        /// Because the parameter type is the general TMObject, the compiler accepts any such object
        /// here; whether it is a fitting entry is decided by the server and reflected in the bool
        /// result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        bool insertBehandlungseinrichtung([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TMScript.TMObject neueBfEinrichtung);
        
        /// <summary>
        /// The removal takes the same generic object type as the insert, and the bool reports the
        /// server's answer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        bool removeBehandlungseinrichtung([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TMScript.TMObject bfEinrichtung);
        
        /// <summary>
        /// This clears the collection edited at DispIds 27 and 28; the numbering runs clear,
        /// insert, remove here, unlike the first group.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        void clearTerminkalenderansichten();
        
        /// <summary>
        /// The view crosses as a Terminkalenderansicht interface pointer, so only objects of that
        /// COM type can be passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        bool insertTerminkalenderansicht([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Terminkalenderansicht neueAnsicht);
        
        /// <summary>
        /// Removal is the counterpart of the insert at DispId 27; the bool result carries the
        /// server's outcome.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        bool removeTerminkalenderansicht([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Terminkalenderansicht ansicht);
        
        /// <summary>
        /// The member is parameterless and void; it is the only Clear here with an uppercase
        /// initial, which has no effect, because dispatch uses the DispId 29 rather than the name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        void ClearRepraesentierterArzt();
        
        /// <summary>
        /// The argument is any IDispatch object, checked by the server, which returns the bool; the
        /// .NET type system does not restrict it further.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        bool HatZugriffAuf([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object behandlungsfall);
        
        /// <summary>
        /// The shared block starts again at 65540, as in the first two interfaces, so its numbers
        /// here match theirs member for member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        bool CheckOut();
        
        /// <summary>
        /// CheckIn is void here as well, so the only check-out result a caller gets is the bool
        /// from CheckOut.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        void CheckIn();
        
        /// <summary>
        /// The same IDispatch marshaling applies as in every IsSame; the server performs the
        /// comparison.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65542)]
        bool IsSame([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// This query reads the server object's state and takes no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        bool IsRemoved();
        
        /// <summary>
        /// This stays at 65544; the order of these void members in the source does not affect
        /// dispatch.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        void UndoCheckOut();
        
        /// <summary>
        /// The runtime copies and frees the returned BSTR, leaving a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        /// <summary>
        /// The bool is converted from the Invoke result VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        bool IsPersistent();
        
        /// <summary>
        /// The name is sent as a BSTR, and matching is done by the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Each argument is an Optional VARIANT; Missing.Value marks it as omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        void UpdateAllObservers(
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, 
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// There is no result, so success is not visible from this call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        void SaveChanges();
        
        /// <summary>
        /// This starts the second shared run at 131074 in this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        bool HasType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// This closes the shared block at 131075.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        bool IsNull();
    }
    
    /// <summary>
    /// This interface adds three bank-connection members at DispIds 5 to 7. Its shared block is
    /// numbered differently: 131076 to 131085 and then 196610 and 196611. DispIds therefore belong
    /// to each interface separately, and copying a member declaration from another interface
    /// without its own number would call the wrong server member.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("4044557C-D6BD-11D2-96C4-00400564C3EC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IBerufsgenossenschaft
    {
        /// <summary>
        /// The clear member comes first here, at DispId 5, followed by the insert and remove
        /// members at 6 and 7.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void clearBankverbindungen();
        
        /// <summary>
        /// The new entry is typed only as a generic TMObject interface pointer, and whether it is
        /// accepted shows in the bool result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        bool insertBankverbindung([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TMScript.TMObject neueBankverbindung);
        
        /// <summary>
        /// The removal takes the same generic object type, and the bool carries the server's
        /// answer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        bool removeBankverbindung([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TMScript.TMObject alteBankverbindung);
        
        /// <summary>
        /// CheckOut is at 131076 here instead of 65540. The server's numbering differs for this
        /// interface, so these numbers must not be brought in line with the others.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131076)]
        bool CheckOut();
        
        /// <summary>
        /// This keeps the offset: 131077 here corresponds to 65541 in the other three interfaces.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131077)]
        void CheckIn();
        
        /// <summary>
        /// IsSame is at DispId 131078 here, but its marshaling is the same as elsewhere.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131078)]
        bool IsSame([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// IsRemoved has the shifted number 131079.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131079)]
        bool IsRemoved();
        
        /// <summary>
        /// UndoCheckOut is at 131080 and stays distinct from CheckIn's 131077.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131080)]
        void UndoCheckOut();
        
        /// <summary>
        /// RefAsString is at 131081; the BSTR result is copied and freed by the runtime.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131081)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        /// <summary>
        /// IsPersistent is at 131082; the bool comes from the Invoke result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131082)]
        bool IsPersistent();
        
        /// <summary>
        /// HasDBType is at 131083; the name crosses as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131083)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// UpdateAllObservers is at 131084, with both arguments as Optional VARIANTs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131084)]
        void UpdateAllObservers(
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, 
                    [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// SaveChanges is at 131085, which ends the first shifted run.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(131085)]
        void SaveChanges();
        
        /// <summary>
        /// The second run also moves, to 196610, compared with 131074 in the other three
        /// interfaces.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(196610)]
        bool HasType([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// IsNull is at 196611, the last shifted DispId of this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(196611)]
        bool IsNull();
    }
}
