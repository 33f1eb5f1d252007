/*
 * Makes the COM class KuraerztlicheBehandlungClass usable from .NET; every member is extern, so
 * each call goes through COM interop. It has the same members and DispIds as LaborAuftragClass.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Creating this class with new starts the COM object registered under this Guid. With
    /// ClassInterfaceType.None, members are reached through the two implemented interfaces.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("58D1A0E7-B346-4C62-A795-EA4FF9CB595D")]
    [ClassInterface(ClassInterfaceType.None)]
    public class KuraerztlicheBehandlungClass : IKuraerztlicheBehandlung, KuraerztlicheBehandlung
    {
        /// <summary>
        /// DispIds 65540..65549 form one group and 131074..131075 a second one. Late-bound callers
        /// depend on these exact numbers.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        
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
        /// The result arrives as a BSTR and is turned into a managed string.
        /// </summary>
        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        
        /// <summary>
        /// DBTypename is passed in only, as a BSTR.
        /// </summary>
        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([In()] [MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both VARIANT arguments are optional, so the method can be called with no arguments.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct)] [Optional()] object observer, [MarshalAs(UnmanagedType.Struct)] [Optional()] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In()] [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// The last member of the second DispId group; it takes no arguments and returns a bool.
        /// </summary>
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
