/*
 * Makes the COM class LaborAuftragClass usable from .NET, in the same extern, interop-forwarded
 * form as KuraerztlicheBehandlungClass.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Guid is the class id used when this COM object is created with new. FCanCreate marks the
    /// type as creatable.
    /// </summary>
    [ComImport()]
    [Guid("06AAFB45-7708-11D3-9763-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class LaborAuftragClass : ILaborAuftrag, LaborAuftrag
    {
        /// <summary>
        /// The ids 65540..65549 here repeat those in KuraerztlicheBehandlungClass, because the same
        /// dispatch layout is implemented.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        
        /// <summary>
        /// The compared object is marshalled as IDispatch, so it must be a COM-visible object.
        /// </summary>
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        
        /// <summary>
        /// Returns a BSTR that is converted into a managed string.
        /// </summary>
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In()] [MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// observer and action are optional VARIANTs and may both be left out.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct)] [Optional()] object observer, [MarshalAs(UnmanagedType.Struct)] [Optional()] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        
        /// <summary>
        /// Typename is passed in only, as a BSTR; the bool answer comes straight from the COM
        /// method.
        /// </summary>
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In()] [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
