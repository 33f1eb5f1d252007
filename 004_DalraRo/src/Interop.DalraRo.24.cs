/*
 * Declares managed views of six COM dispatch interfaces so .NET code can call objects that live on
 * the COM side; no managed code implements any member here. Each interface is bound by its GUID
 * when a runtime-callable wrapper is cast to it. Each call is then routed through IDispatch to the
 * member whose DispId is given, so the ids, not the declaration order, decide what runs. All six
 * share a common block of twelve members, and four of them put extra members with lower ids in
 * front of it. Arguments and results cross as Automation types: BSTR for strings, VARIANT_BOOL for
 * bool, DATE for DateTime, and VARIANT or interface pointers for objects.
 */
namespace DalraRo {
    
    
    /// <summary>
    /// ComImport means the runtime supplies no implementation. A COM object is reached by casting
    /// its runtime-callable wrapper to this interface, which issues QueryInterface for the GUID
    /// below and throws InvalidCastException if the object does not answer to it. Because the
    /// interface is IDispatch-only, every call goes through IDispatch::Invoke with the member's
    /// DispId. Reordering members here therefore changes nothing, while changing an id calls a
    /// different member or fails at call time.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A99B3365-592B-11D2-9625-00400564C3EC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface ITelefonnummer {
        
        /// <summary>
        /// The bool result comes back as an Automation VARIANT_BOOL. IsValid has id 65540 here, the
        /// same number the other five interfaces give to CheckOut, so ids must be read per
        /// interface and never copied from one interface to another.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsValid();
        
        /// <summary>
        /// From here on this interface numbers the shared block 131076 through 131085, one after
        /// another in declaration order, then 196610 and 196611 for HasType and IsNull. The other
        /// interfaces use 65540 through 65549 and 131074/131075 for the same names. A wrong id
        /// reaches a different member or fails.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131076)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        /// <summary>
        /// Declared void, so the caller gets no result back from this call. Only the bool from
        /// CheckOut and the query members such as IsRemoved or IsPersistent report state to the
        /// managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131077)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CheckIn();
        
        [System.Runtime.InteropServices.DispIdAttribute(131078)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsSame([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        [System.Runtime.InteropServices.DispIdAttribute(131079)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [System.Runtime.InteropServices.DispIdAttribute(131080)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        /// <summary>
        /// The COM object returns a BSTR, which the marshaler converts to a managed string and then
        /// releases. A null BSTR arrives as a null string, so a caller should not assume a non-null
        /// result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131081)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(131082)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        /// <summary>
        /// The type name travels as a BSTR, and a null string is sent as a null BSTR rather than an
        /// empty one. Which names count as a match is decided by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131083)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// UnmanagedType.Struct on an object parameter means VARIANT, so both arguments cross as
        /// VARIANTs and may hold any Automation-compatible value. With Optional and no default
        /// value, a C# caller may leave either argument out. Type.Missing is then sent, and it
        /// reaches COM as a VARIANT marking the argument as not supplied.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131084)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        [System.Runtime.InteropServices.DispIdAttribute(131085)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        /// <summary>
        /// HasType and HasDBType both take one BSTR name and return a VARIANT_BOOL, but they are
        /// separate dispatch members (196610 versus 131083 here). Calling one in place of the other
        /// makes the COM object run the other check.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196610)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// This returns the COM object's own answer. A managed null reference is a different case:
        /// calling through a null interface variable throws NullReferenceException before any COM
        /// call is made.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196611)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsNull();
    }
    
    /// <summary>
    /// The same binding rules apply as for ITelefonnummer, but under its own IID. An object that
    /// answers QueryInterface for one of these GUIDs need not answer for another, so each cast is
    /// checked separately. This interface holds only the shared block.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("8B9F442F-0786-11D3-96F3-00400564C3EC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface ITermin {
        
        /// <summary>
        /// Ids 65540 through 65549 run consecutively in declaration order, with HasType and IsNull
        /// at 131074 and 131075. ITerminart, ITerminartgruppe, ITerminkalenderansicht and
        /// ITerminressource repeat exactly this numbering for the shared block.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CheckIn();
        
        /// <summary>
        /// Passing null sends a null IDispatch pointer. The comparison is made by the COM object
        /// behind this interface, through the DispId given here.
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
        
        /// <summary>
        /// The BSTR result is converted to a managed string and released by the marshaler, and a
        /// null BSTR yields null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Passing null explicitly, instead of leaving an argument out, sends an empty VARIANT. On
        /// the COM side that is a different value from the not-supplied marker produced when the
        /// argument is omitted.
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
    /// Three members come first, at DispIds 8, 9 and 10. These lie well below the 65540 range of
    /// the shared block, so they cannot collide with it.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("8B9F4426-0786-11D3-96F3-00400564C3EC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface ITerminart {
        
        /// <summary>
        /// UnmanagedType.Interface sends the argument as a COM interface pointer, not as a VARIANT
        /// or as IDispatch. The object passed must therefore be one the marshaler can expose as the
        /// Terminressourcengruppe COM type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertRessourcengruppe([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Terminressourcengruppe neueRessourcengruppe);
        
        /// <summary>
        /// This uses the same marshaling as InsertRessourcengruppe: one interface pointer goes in
        /// and nothing comes back. The managed side makes no check that the object passed was
        /// inserted before.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveRessourcengruppe([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Terminressourcengruppe alteRessourcengruppe);
        
        /// <summary>
        /// The values von and bis cross as Automation DATE values, which carry no DateTimeKind, so
        /// a UTC or local distinction made in .NET is lost. The signature does not require von to
        /// be before bis. Kommentar goes as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AppendSperrzeit(System.DateTime von, System.DateTime bis, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Kommentar);
        
        /// <summary>
        /// The shared block starts here and is numbered exactly as in ITermin. Its extra members
        /// above do not shift these ids.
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
        
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        /// <summary>
        /// The name is sent as a BSTR. As with HasType at 131074, the result is the COM object's
        /// answer converted from VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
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
    /// Only the shared block is declared, under its own IID. Its DispIds match ITermin member for
    /// member, but an ITermin reference still cannot be used as this interface. A cast to it
    /// succeeds only if QueryInterface for this GUID succeeds.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B7387FCC-8369-4A5C-A612-0576478B4867")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface ITerminartgruppe {
        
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
        /// The result is returned as a BSTR and released after conversion, so the caller owns only
        /// the managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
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
    /// Three members come first, at DispIds 9, 10 and 11; they insert an entry from two times,
    /// remove one by position, and clear all entries. The shared block follows them.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("69F82D54-0A1A-44C0-928D-28BA472B2AF9")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface ITerminkalenderansicht {
        
        /// <summary>
        /// Both values are marshaled as DATE, which carries a date part along with the time of day.
        /// The signature does not require BeginnUhrzeit to be before EndeUhrzeit.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertPausenzeit(System.DateTime BeginnUhrzeit, System.DateTime EndeUhrzeit);
        
        /// <summary>
        /// The position is a 32-bit int sent as VT_I4. The managed side does no checking, so
        /// whether counting starts at 0 or 1, and what an out-of-range value does, is decided by
        /// the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemovePausenzeitAt(int position);
        
        /// <summary>
        /// This takes no arguments. Of the three members at 9 to 11, it is the only one that needs
        /// neither times nor a position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearPausenzeiten();
        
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
        
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both arguments are optional VARIANTs, as on the other interfaces. Omitting an argument
        /// and passing null send different values.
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
    /// One member comes first, at DispId 5, ahead of the shared block. AppendSperrzeit has the same
    /// signature here as on ITerminart, but the ids differ (5 here, 10 there). A call is therefore
    /// routed by the interface the object was cast to, and neither interface can stand in for the
    /// other.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("8B9F4429-0786-11D3-96F3-00400564C3EC")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface ITerminressource {
        
        /// <summary>
        /// This uses the same marshaling as ITerminart.AppendSperrzeit: two DATE values without
        /// DateTimeKind, and a BSTR comment. A null Kommentar is sent as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AppendSperrzeit(System.DateTime von, System.DateTime bis, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Kommentar);
        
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
        
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        /// <summary>
        /// The single BSTR argument is matched by the COM object. The result crosses as
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// This is the last member of the shared block, at 131075. The DispIds are not checked when
        /// this code compiles, so a mismatch with what the COM object exposes shows up only when
        /// the call is made.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
