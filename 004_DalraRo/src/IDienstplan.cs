/*
 * Declares a dispatch-only COM interface whose first members are keyed by DateTime. A SpecialName
 * getter returns the TagesplanMitDatum for a date, and there is an insert, two removals by date
 * and a Clone returning a typed Dienstplan. The remaining members cover CheckOut, CheckIn,
 * identity, persistence, observer and type queries, with DispIds in the 0x1xxxx and 0x2xxxx
 * groups. Every call is bound by DispId through IDispatch, and DateTime arguments cross as COM
 * DATE values.
 */
#pragma warning disable CS1591

namespace DalraRo
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid must match the server's interface id or the cast fails. The two 4096 and 2 values
    /// make the interface FDispatchable and IDispatch-only, as in IDiagnoseList.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("3B6AC4A5-32A1-4653-9866-B5B57E90A50F")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    public interface IDienstplan
    {
        
        /// <summary>
        /// A SpecialName getter called directly as get_TagesplanMitDatum(Datum), with DispId 8, the
        /// highest here though declared first. Datum is marshaled as an OLE Automation DATE, which
        /// has no time-zone field, so DateTime.Kind does not reach the server.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.CompilerServices.SpecialName()]
        TagesplanMitDatum get_TagesplanMitDatum(System.DateTime Datum);
        
        /// <summary>
        /// Takes a typed TagesplanMitDatum interface and returns void, so the signature reports no
        /// success or failure.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void InsertTagesplanMitDatum([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagesplanMitDatum TagesplanMitDatum);
        
        /// <summary>
        /// Returns void and takes only the DateTime, which crosses as a DATE like the getter's
        /// argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void RemoveTagesplan(System.DateTime Datum);
        
        /// <summary>
        /// Same DATE-marshaled argument and void result as RemoveTagesplan, under its own DispId 5.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void RemoveTagesplaeneVor(System.DateTime Datum);
        
        /// <summary>
        /// Returns a typed Dienstplan wrapper rather than an untyped object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        Dienstplan Clone();
        
        /// <summary>
        /// CheckOut returns a bool, while CheckIn and UndoCheckOut return nothing. CheckOut's
        /// result is therefore the only outcome these three report.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool CheckOut();
        
        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void CheckIn();
        
        /// <summary>
        /// The other object is handed to the server as IDispatch, so the server makes the
        /// comparison rather than managed reference equality.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65542)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsSame([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsRemoved();
        
        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void UndoCheckOut();
        
        /// <summary>
        /// The reference comes back as a BSTR marshaled into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        string RefAsString();
        
        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsPersistent();
        
        /// <summary>
        /// HasDBType and HasType take a BSTR each but are separate server methods with their own
        /// DispIds, 65547 and 131074.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool HasDBType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both arguments are optional VARIANTs. Unlike IDiagnoseList's version, there is no object
        /// argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void UpdateAllObservers([System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object observer, [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object action);
        
        /// <summary>
        /// Returns void, so the signature offers no result to check.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull use 131074 and 131075 here, unlike the 196610 and 196611 in the other
        /// two interfaces. Each interface's own numbers must be kept.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool HasType([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// Answers from the server's side, so the call needs a live object reference to reach it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        bool IsNull();
    }
    
    
    
}
