/*
 * Declares a runtime-implemented proxy for a creatable COM class identified by the GUID below,
 * reached through IKommunikationskanal or Kommunikationskanal. Besides IsValid, it declares the
 * same CheckOut, CheckIn, IsSame, persistence and type-query members as the other proxy classes in
 * this namespace, each with its own DispId. Every body is extern, so behavior, state and any
 * required call order belong to the COM server. Nothing in this class enforces them.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{


    /// <summary>
    /// new KommunikationskanalClass() activates the COM class registered under this Guid and fails
    /// at run time if none is registered. Because no class interface is generated, members are
    /// reached through the implemented interfaces.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    [Guid("DF81A435-06D6-46AB-87FE-F97E25679A5B")]
    [ClassInterface(ClassInterfaceType.None)]
    public class KommunikationskanalClass : IKommunikationskanal, Kommunikationskanal
    {
        /// <summary>
        /// IsValid is the only member with a low DispId (4), and it is the one member this class
        /// has that KonsultationszeitenClass lacks.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsValid();
        /// <summary>
        /// CheckOut returns bool, unlike CheckIn and UndoCheckOut, which return nothing. Its id
        /// 65540 differs from the 131076 used for the same name in KassenbehandlungsfallClass.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        /// <summary>
        /// The argument is passed as an IDispatch pointer, and @ only escapes the keyword object.
        /// </summary>
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void UndoCheckOut();
        /// <summary>
        /// The BSTR result arrives as a managed string.
        /// </summary>
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both VARIANT arguments are optional, and omitted ones are sent as Type.Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull use a separate DispId block (131074 and 131075), and late-bound calls
        /// depend on these exact numbers.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }

}
