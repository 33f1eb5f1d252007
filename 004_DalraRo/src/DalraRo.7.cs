/*
 * Declares five COM interfaces through which managed code calls objects of an external component
 * by late binding. None has a managed body, so the runtime forwards each call through IDispatch to
 * the COM object that answers for the interface's Guid. All five repeat one shared set of members
 * for checking an object out and in, comparing it, saving it, notifying observers and testing its
 * type or nullness. Three of them add a few members of their own. Calls are matched to the
 * component by DispId, not by name or member order, so the Guids, DispIds and marshaling
 * attributes must agree with what the component publishes.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace DalraRo
{
    /// <summary>
    /// InterfaceType 2 is InterfaceIsIDispatch, so every call on this type becomes an
    /// IDispatch::Invoke with the DispId shown. Casting a COM object to this interface queries it
    /// for this Guid and fails if the object does not expose it.
    /// </summary>
    [Guid("08AFD75C-A3D3-429C-ADF7-CDA76144C94B")]
    [TypeLibType((short)4096)]
    [ComImport]
    [InterfaceType((short)2)]
    public interface IPsychotherapieart
    {
        /// <summary>
        /// Arguments go to the component by position under DispId 6. All three are strings, so
        /// reordering art, gbo and gnr here would still compile but would silently swap the values
        /// the component receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        void SetGebuehrennummern([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string gbo, [MarshalAs(UnmanagedType.BStr)] string gnr);
        /// <summary>
        /// Takes the same first two arguments as the setter above, art and gbo, and returns a BSTR
        /// that the marshaler turns into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetGebuehrennummern([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string gbo);
        /// <summary>
        /// anzahl is a 16-bit short, so it only holds values from -32768 to 32767. A caller holding
        /// a larger int must narrow it before the call, and an unchecked cast wraps around, so
        /// 40000 arrives as -25536.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        void SetSitzungsanzahl([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string form, short anzahl);
        /// <summary>
        /// Keyed by the same art and form pair as SetSitzungsanzahl, and the count comes back as a
        /// 16-bit short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        short GetSitzungsanzahl([MarshalAs(UnmanagedType.BStr)] string art, [MarshalAs(UnmanagedType.BStr)] string form);
        /// <summary>
        /// DispIds 10 to 12 form three parameterless queries; over IDispatch each answer travels as
        /// a VARIANT_BOOL and is converted to a managed bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        bool IstGueltigFuerErwachsene();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        bool IstGueltigFuerJugendliche();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        bool IstGueltigFuerKinder();
        /// <summary>
        /// The shared block starts here. It uses DispIds 65540 to 65549, then 131074 and 131075,
        /// and the same numbers appear in IPsychotherapiegruppe, IQuittungsinformation and
        /// IRechnungsEmpfaenger. IRecallart uses a different range.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        void CheckIn();
        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so the component receives a dispatch
        /// interface rather than a managed reference. A null argument is passed as a null pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        void UndoCheckOut();
        /// <summary>
        /// The order of attributes on a member has no effect; only the DispId and the return
        /// marshaling (a BSTR here) matter to the call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both parameters are optional VARIANTs. When C# callers omit them on this imported
        /// interface, the compiler passes Type.Missing, which reaches the component as VT_ERROR
        /// with DISP_E_PARAMNOTFOUND rather than as an empty or null value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        bool IsNull();
    }
    /// <summary>
    /// Carries the same shared block and DispIds as IPsychotherapieart, plus two members at DispIds
    /// 7 and 8 that take a participant object.
    /// </summary>
    [TypeLibType((short)4096)]
    [Guid("BD853EFE-5D70-494A-B91F-E231496A0DC9")]
    [ComImport]
    [InterfaceType((short)2)]
    public interface IPsychotherapiegruppe
    {
        /// <summary>
        /// Teilnehmer is passed as an IDispatch pointer, and the bool result is whatever the
        /// component returns for the insert. The interface itself performs no duplicate or null
        /// check. DeleteTeilnehmer below follows the same pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        bool InsertTeilnehmer([MarshalAs(UnmanagedType.IDispatch)] object Teilnehmer);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        bool DeleteTeilnehmer([MarshalAs(UnmanagedType.IDispatch)] object Teilnehmer);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        void UndoCheckOut();
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        bool IsNull();
    }
    /// <summary>
    /// Declares only the shared block. Through this type an object can be checked out, compared,
    /// saved or tested, but none of its own data can be read or set.
    /// </summary>
    [InterfaceType((short)2)]
    [TypeLibType((short)4096)]
    [ComImport]
    [Guid("40D95FB0-B593-49C3-A935-8C1EACB78375")]
    public interface IQuittungsinformation
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        bool CheckOut();
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(65542)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65545)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        bool IsNull();
    }
    /// <summary>
    /// The shared members here sit at DispIds 131076 to 131085 and 196610 to 196611, not 65540
    /// onward as in the other four interfaces. Copying an attribute block from another interface
    /// into this one would make calls reach different members of the component.
    /// </summary>
    [Guid("D03D0B86-B870-4DF8-8A66-40FEAF75D6B3")]
    [InterfaceType((short)2)]
    [TypeLibType((short)4096)]
    [ComImport]
    public interface IRecallart
    {
        /// <summary>
        /// DispIds 3 to 5 manage a list of time intervals: clear it, remove one by index, insert
        /// one value. No range check happens on the managed side, so how an index maps to an entry
        /// and what an out-of-range index does depend on the component. The bool results report
        /// what it returns.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearZeitabstaende();
        /// <summary>
        /// index is a 32-bit int passed by value; whether counting starts at zero or one is not
        /// fixed by this declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        bool RemoveAtZeitAbstand(int index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        bool InsertZeitabstand(int zeitabstand);
        /// <summary>
        /// From here the shared members follow in the same order as elsewhere, but with this
        /// interface's own DispIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131076)]
        bool CheckOut();
        [DispId(131077)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        bool IsRemoved();
        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131081)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131084)]
        void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131085)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull close the shared block at 196610 and 196611, the counterparts of
        /// 131074 and 131075 in the other interfaces.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        bool IsNull();
    }
    /// <summary>
    /// Declares only the shared block, with the same DispIds as IQuittungsinformation. Its Guid
    /// differs in form from the other four, but only its value matters for the cast.
    /// </summary>
    [ComImport]
    [Guid("E685D184-05B2-11D2-94C1-0040055DBCBC")]
    [InterfaceType((short)2)]
    [TypeLibType((short)4096)]
    public interface IRechnungsEmpfaenger
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        void UndoCheckOut();
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string RefAsString();
        [DispId(65546)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// As in the other interfaces, omitted arguments arrive as DISP_E_PARAMNOTFOUND VARIANTs.
        /// To send an explicit null instead, pass it on purpose.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        void UpdateAllObservers([Optional][MarshalAs(UnmanagedType.Struct)] object observer, [Optional][MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        void SaveChanges();
        /// <summary>
        /// HasType takes a type name as a BSTR, and HasDBType above takes a separate DBTypename
        /// argument. They are distinct members at DispIds 131074 and 65547, so one cannot stand in
        /// for the other.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        bool IsNull();
    }
}
