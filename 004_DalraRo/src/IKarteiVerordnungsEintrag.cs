/*
 * Declares the .NET view of a COM dispatch interface: calls go through IDispatch::Invoke by each
 * member's DispId, and the runtime supplies every body, so no managed logic lives here. Its
 * members add or clear Begruendung entries made of an ID, a langtext and a kurztext, report the
 * object's text, reference, emptiness, type and state, and take part in CheckOut, CheckIn,
 * UndoCheckOut and SaveChanges. Strings cross as BSTRs, and object arguments cross as VARIANTs or
 * IDispatch pointers.
 */
namespace DalraRo {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The GUID must equal the interface id the COM server registers. ComImport marks the type as
    /// defined outside .NET. InterfaceType 2 is InterfaceIsIDispatch, and TypeLibType 4096 is the
    /// FDispatchable flag.
    /// </summary>
    [GuidAttribute("DD4EB852-59F5-11D2-9627-00400564C3EC")]
    [ComImport()]
    [TypeLibTypeAttribute(((short)(4096)))]
    [InterfaceTypeAttribute(((short)(2)))]
    public interface IKarteiVerordnungsEintrag {
        /// <summary>
        /// All three strings are passed as BSTRs and none is optional. The bool result is the
        /// server's answer, and nothing here checks it.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertBegruendung(
            [MarshalAs(UnmanagedType.BStr)] string ID, 
            [MarshalAs(UnmanagedType.BStr)] string langtext, 
            [MarshalAs(UnmanagedType.BStr)] string kurztext);
        
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearBegruendungen();
        
        /// <summary>
        /// The DispIds jump from 6 to 65540 (0x10004), then to 131076 (0x20004) and 196610
        /// (0x30002). The server resolves each call only by these exact values, so renumbering any
        /// of them breaks that call.
        /// </summary>
        [DispIdAttribute(65540)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string AsString();
        
        [DispIdAttribute(65541)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsEmpty();
        
        [DispIdAttribute(131076)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        
        [DispIdAttribute(131077)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        
        /// <summary>
        /// The argument is passed as an IDispatch pointer, so it has to be an object that can be
        /// exposed to COM that way.
        /// </summary>
        [DispIdAttribute(131078)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispIdAttribute(131079)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        
        [DispIdAttribute(131080)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        
        [DispIdAttribute(131081)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        
        [DispIdAttribute(131082)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        
        [DispIdAttribute(131083)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both arguments are VARIANTs and marked optional, so callers may leave either one out.
        /// </summary>
        [DispIdAttribute(131084)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers(
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object observer, 
            [MarshalAs(UnmanagedType.Struct)] [Optional()] object action);
        
        [DispIdAttribute(131085)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        
        [DispIdAttribute(196610)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispIdAttribute(196611)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
