/*
 * Declares a dispatch-only COM interface whose only member absent from IDienstplan is the bool
 * query IstDTAUmsatz. Its other members repeat IDienstplan's CheckOut, identity, persistence,
 * observer and type members with the same signatures. Each of their DispIds is IDienstplan's plus
 * 0x10000, for example CheckOut at 65540 there and 131076 here. Calls are bound by DispId through
 * IDispatch, so these numbers must match the server exactly.
 */
#pragma warning disable CS1591

namespace DalraRo
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The attributes appear in a different order than in the other two interfaces, which has no
    /// effect. The Guid must still match the server's interface id.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.GuidAttribute("74F04362-A583-4780-93E5-ED66BD1A7F03")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    public interface IDirekterUmsatz
    {
        
        /// <summary>
        /// The only member in the 0x1xxxx group here. It takes no arguments and returns a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IstDTAUmsatz();
        
        /// <summary>
        /// CheckOut returns a bool, while CheckIn and UndoCheckOut below return nothing, as in
        /// IDienstplan.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131076)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool CheckOut();
        
        /// <summary>
        /// CheckIn takes nothing and returns nothing, so the signature gives no way to see whether
        /// it succeeded.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131077)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void CheckIn();
        
        /// <summary>
        /// The other object crosses as IDispatch, and the server decides whether both refer to the
        /// same thing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131078)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsSame([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// IsRemoved returns a bool from the server and takes no arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131079)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsRemoved();
        
        [System.Runtime.InteropServices.DispIdAttribute(131080)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void UndoCheckOut();
        
        /// <summary>
        /// Returns the reference as a BSTR, marshaled into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131081)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string RefAsString();
        
        /// <summary>
        /// IsPersistent takes no arguments and returns the server's bool answer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131082)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsPersistent();
        
        /// <summary>
        /// DBTypename crosses as a BSTR. This call has its own DispId, separate from HasType's.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131083)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both arguments are optional VARIANTs and may be left out, as in IDienstplan's
        /// two-argument form.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131084)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// Returns void, matching IDienstplan's SaveChanges apart from the shifted DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131085)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SaveChanges();
        
        /// <summary>
        /// Uses the same DispId 196610 as IDiagnoseList's HasType, but not IDienstplan's 131074.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196610)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// IsNull is answered by the server, so it needs a non-null managed reference to be called
        /// at all.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196611)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsNull();
    }
}
