/*
 * Declares a dispatch interface for a COM object that exposes only generic object operations:
 * check-out and check-in, identity and removal tests, persistence and type queries, observer
 * notification and saving. Every call goes through IDispatch::Invoke by DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// Like IPraxisarzt, it is ComImport and dispatch-only, so casting a COM object to this
    /// interface asks for the Guid above.
    /// </summary>
    [ComImport, Guid("CFB1A817-AC52-4744-A632-E1A76CC565A3")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IPraxisgebuehrstatusEintrag
    {
        /// <summary>
        /// These members match IPraxisarzt's in name and signature but sit in lower DispId ranges,
        /// for example CheckOut at 65540 here versus 131076 there. The DispIds therefore cannot be
        /// copied between the two interfaces.
        /// </summary>
        [DispId(65540), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(65541), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(65542), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(65543), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(65544), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(65545), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(65546), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(65547), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// observer and action are optional VARIANTs, so either one may be omitted.
        /// </summary>
        [DispId(65548), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(65549), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull use 131074 and 131075 here, whereas IPraxisarzt uses 196610 and
        /// 196611 for them.
        /// </summary>
        [DispId(131074), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(131075), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
