/*
 * Declares a creatable COM class whose members have no managed body: the CLR's COM interop layer
 * routes each call to the native object registered under the class Guid. The Contains, Insert and
 * Remove methods each take a 16-bit code for KVBereich, Kostentraegergruppe or DMPTyp. The other
 * members (CheckOut, CheckIn, UndoCheckOut, SaveChanges and the Is/Has queries) act on the object
 * as a whole. Early-bound callers reach the native code through the implemented interfaces, and
 * late-bound callers through the DispId numbers.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None exposes only the listed interfaces. FCanCreate together with the
    /// Guid lets `new DMPDatenannahmestelleClass()` create the native object through COM
    /// activation, which throws a COMException if that class is not registered.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("F0B0BB72-2B5F-4BD2-B017-EE1CE7481EC6")]
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DMPDatenannahmestelleClass : IDMPDatenannahmestelle, DMPDatenannahmestelle
    {
        /// <summary>
        /// DispId values must match the type library, because IDispatch callers look members up by
        /// number; changing one sends late-bound calls to a different native method.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool ContainsKVBereich(short KVBereich);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        public virtual extern bool ContainsKostentraegergruppe(short gruppe);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(15)]
        public virtual extern bool ContainsDMPTyp(short DMPTyp);
        /// <summary>
        /// Ids from 0x10004 upward form a separate range from the 13–21 block, so keep each id
        /// exactly as declared rather than renumbering into one sequence.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
        /// <summary>
        /// Insert, Remove and Contains take the same short code for each category, so a value held
        /// in an int needs an explicit cast, e.g. (short)5. The VARIANT_BOOL result is read as true
        /// for any nonzero value.
        /// </summary>
        [DispId(19), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool InsertKVBereich(short KVBereich);
        [DispId(20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool InsertKostentraegergruppe(short gruppe);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(21)]
        public virtual extern bool InsertDMPTyp(short DMPTyp);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(16)]
        public virtual extern bool RemoveKVBereich(short KVBereich);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(17)]
        public virtual extern bool RemoveKostentraegergruppe(short gruppe);
        [DispId(18), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool RemoveDMPTyp(short DMPTyp);
    }
}
