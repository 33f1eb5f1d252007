#pragma warning disable CS1591

namespace DalraRo
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport marks the type as defined outside .NET, and the Guid must equal the server's
    /// interface id or casting the COM object to this interface fails. TypeLibType 4096 is
    /// TypeLibTypeFlags.FDispatchable and InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch,
    /// so calls are made through IDispatch::Invoke and not through a vtable.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("A6CB2794-D2BC-42C4-B939-55CF8362F106")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    public interface IDiagnoseList
    {
        
        /// <summary>
        /// The runtime supplies the body of every member through COM interop. Each call is sent by
        /// its DispId, so changing a number silently binds the call to a different server method
        /// even if the name stays. This lookup passes the code as a BSTR and gets back a typed
        /// DiagnoseList wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DiagnoseList FindAllByIcdCode([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string icdCodeStr);
        
        /// <summary>
        /// Unlike FindAllByIcdCode, this single-result lookup is marshaled as IDispatch into a
        /// plain object, so the caller must cast it or use it late-bound. The declaration does not
        /// say what arrives when nothing matches, so check the result before casting.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object FindByIcdCode([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string icdCodeStr);
        
        /// <summary>
        /// behandlungsfall goes across as a COM interface, and meldungen is a VARIANT passed by
        /// reference, so whatever the server stores there replaces the caller's variable after the
        /// call. The bool result and the written-back meldungen are the two outputs, and a caller
        /// that ignores the second loses them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Pruefe([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] behandlungsfall behandlungsfall, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object meldungen);
        
        /// <summary>
        /// Mirrors FindAllByIcdCode at DispId 1, but searches by kuerzelStr and still returns a
        /// typed DiagnoseList.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DiagnoseList FindAllByKuerzel([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string kuerzelStr);
        
        /// <summary>
        /// Mirrors FindByIcdCode at DispId 2: the single result comes back as an untyped IDispatch
        /// object that needs a cast or late-bound use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object FindByKuerzel([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string kuerzelStr);
        
        /// <summary>
        /// DispIds 65537 to 65539 are 0x10001 to 0x10003, and the upper 16 bits group the members
        /// into 0, 1, 2 and 3 in this interface. IDienstplan and IDirekterUmsatz reuse names such
        /// as HasType under other numbers, so an id must never be copied from one interface to
        /// another. The search string goes as a BSTR and an EZObjectList comes back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65537)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        EZObjectList FindAllObjects([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string searchstring);
        
        /// <summary>
        /// matchPrefix is a plain bool argument marshaled for the dispatch call. The found object
        /// returns untyped through IDispatch.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65538)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object FindObject([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        
        /// <summary>
        /// Takes no arguments and returns the new object only as an IDispatch object. The caller
        /// has to cast it to whatever interface it needs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65539)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object CreateTransientObject();
        
        /// <summary>
        /// Declared as a SpecialName method and not as an indexer, so C# code calls get_Item(index)
        /// directly. Its DispId 131095 is 0x20017, the highest in the 0x2xxxx group although it is
        /// declared first. That is harmless because dispatch ignores declaration order. The valid
        /// range of index is not stated here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131095)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.CompilerServices.SpecialName()]
        TMScript.TMObject get_Item(int index);

        /// <summary>
        /// preselect is an optional VARIANT, so a caller may leave it out. The result is a typed
        /// DBList wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131077)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList Auswahl([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// Takes a required int anzahl ahead of the same optional preselect VARIANT as Auswahl.
        /// Positional dispatch arguments must keep this order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131078)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList AuswahlMax(int anzahl, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// IsEmpty and IsSorted take no arguments and answer with a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131079)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsEmpty();
        
        [System.Runtime.InteropServices.DispIdAttribute(131080)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsSorted();
        
        /// <summary>
        /// Returns a typed DBList rather than an untyped object, so the result can be used without
        /// a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131081)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList Copy();
        
        /// <summary>
        /// The item crosses as an IDispatch pointer. It should therefore be one of the server's
        /// objects, or another object the runtime can expose through IDispatch.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131082)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Contains([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Item);

        /// <summary>
        /// query is a BSTR. paramArray is an optional VARIANT passed by reference, so the server
        /// may write to it. maxEntries is an optional int. The selection comes back as a typed
        /// DBList.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131083)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList Select([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string query, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object paramArray, [System.Runtime.InteropServices.OptionalAttribute()] int maxEntries);
        
        /// <summary>
        /// Auswahl with a required titel BSTR placed before the optional preselect VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131084)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList AuswahlMitTitel([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string titel, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// Combines the required anzahl and titel, in that order, with the optional preselect.
        /// Swapping the first two would pass an int where the server expects a string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131085)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList AuswahlMaxMitTitel(int anzahl, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string titel, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object preselect);
        
        /// <summary>
        /// Like Select, but orderBy is a second required BSTR and there is no maxEntries.
        /// paramArray moves to third position and stays optional and by-reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131086)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList SelectOrdered([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string query, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string orderBy, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object paramArray);
        
        /// <summary>
        /// Uses the same query string and optional by-reference paramArray pair as Select, without
        /// maxEntries, and returns a typed DBList.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131087)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        DBList FilteredBy([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string query, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object paramArray);
        
        /// <summary>
        /// Has no arguments and no result, so the signature gives the caller no way to learn
        /// whether anything changed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131088)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void DisableEditFunctions();
        
        /// <summary>
        /// None of the three arguments is optional here, so callers must supply all of them.
        /// wartung must be an IDispatch object, while makeBackup and progressTitle are VARIANTs.
        /// The bool result is the only outcome the signature reports.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131089)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool RemoveObjectsFromDB([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object wartung, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object makeBackup, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object progressTitle);
        
        /// <summary>
        /// paramArray is passed by reference but, unlike in Select, it is not optional. The result
        /// is an untyped IDispatch object and not a DBList, so callers must cast it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131090)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        object SelectWithProgress([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object wartung, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string title, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string query, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object paramArray);
        
        [System.Runtime.InteropServices.DispIdAttribute(131091)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object @object, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);

        /// <summary>
        /// Insert, InsertAt and Remove all pass the element as IDispatch and report their outcome
        /// only through the returned bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131092)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Insert([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object toAdd);
        
        /// <summary>
        /// position comes before the element. The range of positions the server accepts is not
        /// declared here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131093)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool InsertAt(int position, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object toAdd);
        
        /// <summary>
        /// Remove takes the same IDispatch element form as Insert and Contains.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131094)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool Remove([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object toRemove);
        
        /// <summary>
        /// HasType and IsNull sit at 0x30002 and 0x30003 here and in IDirekterUmsatz, but
        /// IDienstplan uses 131074 and 131075 for the same names.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196610)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// IsNull is the server's answer about a live COM object, not a managed null check. Calling
        /// it through a null managed reference throws before any dispatch happens.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196611)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsNull();
    }
}
