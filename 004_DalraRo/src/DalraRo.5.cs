/*
 * Declares late-bound COM dispatch interfaces that managed code uses to call objects living in an
 * external COM server. ComImport with InterfaceIsIDispatch means each call goes through
 * IDispatch::Invoke using the DispId on the member, and the runtime wraps the server object in a
 * runtime callable wrapper. Five interfaces share one member set (CheckOut, CheckIn, UndoCheckOut,
 * SaveChanges, IsSame, IsRemoved, IsPersistent, HasType, HasDBType, IsNull, RefAsString,
 * UpdateAllObservers), and two of those five add members of their own. IIfapCom stands apart with
 * its own methods numbered 1 to 12. Calls dispatch by number, so the DispIds must agree with the
 * server, not the names or the declaration order, and one name can carry different numbers in
 * different interfaces.
 */
namespace DalraRo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using TMScript;
    
    
    /// <summary>
    /// Carries only the shared members: CheckOut through SaveChanges at 65540–65549, and
    /// HasType/IsNull at 131074–131075. IGestellteDiagnose and IImportInformation use exactly these
    /// numbers for the same members, so the same ids are sent whichever of the three is used. The
    /// Guid is the IID the runtime asks for when a COM object is cast to this type.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.Guid("20D74442-2CE9-44A9-A0D6-37CA4C79D9A6")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGeburtsinformationen {
        /// <summary>
        /// Returns the server's bool as is. Nothing here ties CheckOut to a later CheckIn or
        /// UndoCheckOut, so any pairing the server expects has to be kept by the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65540)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65541)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65543)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65544)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65546)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are VARIANTs and may be left out. A C# caller omitting an [Optional]
        /// object parameter passes Type.Missing, which reaches the server as a missing-parameter
        /// VARIANT rather than as null.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65548)]
        void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65549)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit in a separate id block, away from the 655xx range of the other
        /// shared members. Moving these declarations changes nothing at runtime, but changing
        /// either id does.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131075)]
        bool IsNull();
    }
    
    /// <summary>
    /// Adds IstAmtlich, AsString and StammAbgleich at ids 11–13 ahead of the shared members. The
    /// shared members keep the same ids as in IGeburtsinformationen.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("D8C14943-2C26-11D4-8CEA-467801000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGestellteDiagnose {
        /// <summary>
        /// An omitted Datum is passed as default(DateTime), marshaled as an OLE Automation date,
        /// not as a missing VARIANT. The server therefore cannot tell an omitted date from that
        /// value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        bool IstAmtlich([Optional] DateTime Datum);
        /// <summary>
        /// Neither flag is optional, and both are sent as VARIANT_BOOL. The returned BSTR arrives
        /// as a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString(bool showErltext, bool showBom);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        bool StammAbgleich();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65540)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65541)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65543)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65544)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65546)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65548)]
        void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65549)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131075)]
        bool IsNull();
    }
    
    /// <summary>
    /// Declares only the shared members, but each id is 65536 higher than in IGeburtsinformationen.
    /// For example, CheckOut is 131076 here against 65540 there, and IsNull is 196611 against
    /// 131075.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("7D22870A-A73C-4081-931F-7BA9EFF1E77E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IGruppentermin {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131076)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131077)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131079)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131080)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131082)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131084)]
        void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131085)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196611)]
        bool IsNull();
    }
    
    /// <summary>
    /// Shared members sit another 65536 higher, at 196612–196621 and 262146–262147. IsEmpty and
    /// AsString take 65545 and 65546, the ids that mean RefAsString and IsPersistent on
    /// IGeburtsinformationen, so ids must not be copied from one interface to another.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("97106CEB-7C38-4901-AB14-39A699C54050")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IHeilHilfsmittel {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65545)]
        bool IsEmpty();
        /// <summary>
        /// sep is marshaled as a BSTR and the result comes back as a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65546)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString([MarshalAs(UnmanagedType.BStr)] string sep);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196612)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196613)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196614)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196615)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196616)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196617)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196618)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196619)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196620)]
        void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(196621)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(262146)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(262147)]
        bool IsNull();
    }
    
    /// <summary>
    /// Shares no members with the other interfaces, and its ids run 1 to 12 in declaration order.
    /// Several methods take a StringList interface pointer from the TMScript namespace, passed as
    /// UnmanagedType.Interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("91EB1C18-1338-43D1-9E4B-A7F5EE09FA2B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IIfapCom {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void ShowIfapApp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void HideIfapApp();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void ShowICDMedicaments([MarshalAs(UnmanagedType.BStr)] string icdCode);
        /// <summary>
        /// The bool parameter ShowIfapApp shares its name with the method at id 1 but is only an
        /// argument here. When Patient and medicaments are omitted, C# passes null and false. The
        /// int result is handed back exactly as the server returns it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        int CheckInteraction([MarshalAs(UnmanagedType.Interface)] StringList pznList, bool ShowIfapApp, [Optional] [MarshalAs(UnmanagedType.Interface)] Patient Patient, [Optional] bool medicaments);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        bool ShowMedicament([MarshalAs(UnmanagedType.BStr)] string pznOrName, bool isPZN);
        /// <summary>
        /// This interface does not enforce calling InitComInterface before the other methods or
        /// ExitComInterface last. IsComInterfaceAvailable only relays the server's answer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        bool InitComInterface();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        bool ExitComInterface();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        bool IsComInterfaceAvailable();
        /// <summary>
        /// The result is typed only as an IDispatch object, so callers must cast it to a known
        /// interface or use late binding. An omitted objectType is passed as a null string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetObjectsFromPZNs([MarshalAs(UnmanagedType.Interface)] StringList pznList, [Optional] [MarshalAs(UnmanagedType.BStr)] string objectType);
        /// <summary>
        /// CheckCave and ShowCave take the same three parameters. CheckCave returns the server's
        /// int, while ShowCave returns nothing. An omitted isMedicament is sent as false.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        int CheckCave([MarshalAs(UnmanagedType.Interface)] StringList verordnungsObjects, [Optional] [MarshalAs(UnmanagedType.IDispatch)] object fallOrPatient, [Optional] bool isMedicament);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        void ShowCave([MarshalAs(UnmanagedType.Interface)] StringList verordnungsObjects, [Optional] [MarshalAs(UnmanagedType.IDispatch)] object fallOrPatient, [Optional] bool isMedicament);
        /// <summary>
        /// Takes the same parameters as CheckCave, preceded by a further object, iFoxOCX, passed as
        /// an IDispatch pointer. The int result is passed through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        int CheckCaveWithIFox([MarshalAs(UnmanagedType.IDispatch)] object iFoxOCX, [MarshalAs(UnmanagedType.Interface)] StringList verordnungsObjects, [Optional] [MarshalAs(UnmanagedType.IDispatch)] object fallOrPatient, [Optional] bool isMedicament);
    }
    
    /// <summary>
    /// Uses the very same ids as IGeburtsinformationen for each member, so the two differ only by
    /// IID. A COM object is reachable through this type only if it answers QueryInterface for this
    /// Guid.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("4602D8F0-3C3D-4CA8-9D86-CC40FE4BDAE7")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IImportInformation {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65540)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65541)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65543)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65544)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65546)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65548)]
        void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(65549)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(131075)]
        bool IsNull();
    }
}
