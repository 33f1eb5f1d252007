/*
 * Wraps a COM class, identified by its GUID, so managed code can create it and call into it. Every
 * member is an extern InternalCall that the runtime forwards to the COM object. Only ids 7 and 8
 * are specific to this class. They add and delete a Teilnehmer passed as a COM object. The rest is
 * the same block of ids from 65540 upward that PsychotherapieartClass declares.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
    /// <summary>
    /// As a ComImport class it can hold no managed logic. ClassInterfaceType.None leaves its
    /// members reachable only through the two listed interfaces.
    /// </summary>
    [ComImport]
    [Guid("4cada991-0d6e-4778-bcb5-21aeb056592a")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PsychotherapiegruppeClass : IPsychotherapiegruppe, Psychotherapiegruppe
    {
        /// <summary>
        /// Teilnehmer is marshaled as an IDispatch pointer, so a plain managed object that is not
        /// COM-visible cannot be passed. The bool result comes back from the COM object.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertTeilnehmer([MarshalAs(UnmanagedType.IDispatch)] object Teilnehmer);

        /// <summary>
        /// This is the counterpart of InsertTeilnehmer at id 7. It takes the same IDispatch
        /// argument and reports its outcome as a bool.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool DeleteTeilnehmer([MarshalAs(UnmanagedType.IDispatch)] object Teilnehmer);

        /// <summary>
        /// The ids from 65540 to 65549 and 131074 to 131075 equal those in PsychotherapieartClass.
        /// They must stay in step with the COM type for dispatch to reach the intended method.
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

        [DispId(65545)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();

        [DispId(65547)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both VARIANT arguments are Optional. When they are omitted from C#, the compiler
        /// supplies Type.Missing for a COM-imported member.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers
        ([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);

        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        /// <summary>
        /// 131075 is 2 × 65536 + 3, the last id of the shared block.
        /// </summary>
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
