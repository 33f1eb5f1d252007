/*
 * Declares a dispatch-only COM interface for an object that holds named attributes, reachable by
 * name and by index, and that also shares the check-out, identity, persistence, type and observer
 * members seen on related interfaces. Every call is resolved through IDispatch by the DispId on
 * each member. The COM object decides what each call returns and how the attribute list changes.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
 
namespace DalraRo
{
    /// <summary>
    /// The Guid and all the DispIds below must match the COM object. Moving members around is
    /// harmless, but renumbering them breaks binding.
    /// </summary>
    [ComImport]
    [Guid("FC7160EB-72FF-451E-8DBD-52C3D0152629")]
    [InterfaceType(2)]
    [TypeLibType(4096)]
    public interface IBehandlungsZusatzdaten
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        bool HatAttribut([MarshalAs(UnmanagedType.BStr)] string Name);

        /// <summary>
        /// The get_ prefix together with SpecialName makes this the getter of an indexed property.
        /// The int index goes straight to the COM object, which decides the valid range and what
        /// happens when it is exceeded.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_AttributName(int index);

        /// <summary>
        /// The argument here is marshalled as a VARIANT rather than the int that AttributName
        /// takes. The COM object receives whatever boxed type the caller supplies and interprets it
        /// itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        void EntferneAttribut([MarshalAs(UnmanagedType.Struct)] object index);

        /// <summary>
        /// This shared group starts at 131076 here, whereas the same members on IBankdaten start at
        /// 65540. A DispId copied from another interface would therefore invoke the wrong member.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131076)]
        bool CheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        void CheckIn();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131078)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        bool IsRemoved();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131080)]
        void UndoCheckOut();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        bool IsPersistent();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131083)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131084)]
        void UpdateAllObservers([Optional] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional] [MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131085)]
        void SaveChanges();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        bool IsNull();
    }
}
