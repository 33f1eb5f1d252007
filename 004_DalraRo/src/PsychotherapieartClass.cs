/*
 * Declares a runtime-callable wrapper for the COM class whose GUID is on the class, so managed
 * code can create it with new and call it like an ordinary object. No member has a managed body:
 * each is extern with InternalCall, so the runtime forwards the call to the COM object and
 * marshals arguments and results across the boundary. Dispatch ids 6 to 12 belong to this class,
 * while the block from 65540 to 65549 plus 131074 and 131075 recurs in the sibling wrapper classes
 * of this namespace.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace DalraRo
{
    /// <summary>
    /// ComImport keeps C# from allowing method bodies or a user-defined constructor here.
    /// FCanCreate marks the coclass as creatable. ClassInterfaceType.None generates no class
    /// interface, so COM clients reach these members through the two interfaces listed.
    /// </summary>
    [ComImport]
    [Guid("0cb271c5-861c-4521-bc31-609469d0b67e")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PsychotherapieartClass : IPsychotherapieart, Psychotherapieart
    {
        /// <summary>
        /// All three strings cross as BSTRs. GetGebuehrennummern below takes the same art and gbo
        /// arguments and returns a BSTR, so it is the reading side for these key arguments.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetGebuehrennummern
        ([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string gbo, [MarshalAs(UnmanagedType.BStr)] string gnr);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetGebuehrennummern
        ([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string gbo);

        /// <summary>
        /// anzahl is a 16-bit signed short, range -32768 to 32767, so a caller holding an int must
        /// narrow it before calling. GetSitzungsanzahl returns the same type for the same art and
        /// form.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetSitzungsanzahl
        ([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string form, short anzahl);

        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short GetSitzungsanzahl
        ([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string form);

        /// <summary>
        /// By default, COM interop marshals bool results from VARIANT_BOOL, so any nonzero native
        /// value arrives as true. These three checks, ids 10 to 12, take no arguments and leave the
        /// decision to the COM object.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IstGueltigFuerErwachsene();

        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IstGueltigFuerJugendliche();

        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IstGueltigFuerKinder();

        /// <summary>
        /// 65540 is 65536 + 4. This id and the rest of the block must keep matching the ids the COM
        /// object publishes, or late-bound calls reach the wrong member.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();

        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is passed as an IDispatch pointer, so it must be a COM-visible object. The
        /// comparison itself happens on the COM side.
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
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT. Both parameters
        /// are Optional, so a C# caller may omit them, and for a COM-imported member the compiler
        /// then passes Type.Missing.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers
        ([MarshalAs(UnmanagedType.Struct), Optional] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);

        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// HasType takes a plain type name and HasDBType takes a DB type name. Both hand back the
        /// COM object's answer as a VARIANT_BOOL-marshaled bool.
        /// </summary>
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
