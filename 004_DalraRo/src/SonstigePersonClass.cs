/*
 * Lets managed code create and call a COM coclass through extern stubs that the CLR forwards to
 * the COM object registered under the GUID below. Its own members, DispIds 65544 to 65549, return
 * strings (Name, NameMitAlter, NameMitDatum, AsString) or take a person through insertBeziehung
 * and removeBeziehung. The lifecycle members shared with ScheinDatenClass follow, each with a
 * DispId exactly 65536 higher than there. No state is kept in managed code.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("B860C494-7CAA-44E6-92EB-31CDB252C028")]
    public class SonstigePersonClass : ISonstigePerson, SonstigePerson
    {
        /// <summary>
        /// Each string result is a BSTR that the marshaller copies into a managed string and frees.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65544)]
        [PreserveSig]
        public virtual extern string Name();

        [DispId(65545)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [PreserveSig]
        public virtual extern string NameMitAlter();

        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(65546)]
        public virtual extern string NameMitDatum();

        /// <summary>
        /// format is marked Optional and marshalled as a BSTR, so callers may leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65547)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [PreserveSig]
        public virtual extern string AsString([MarshalAs(UnmanagedType.BStr)] [Optional] string format);

        /// <summary>
        /// The argument is typed as the person interface and marshalled as a COM interface pointer,
        /// not as IDispatch as in IsSame. The bool result is whatever the COM side reports.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(65548)]
        public virtual extern bool insertBeziehung([MarshalAs(UnmanagedType.Interface)] person person);

        /// <summary>
        /// Takes the same kind of person argument as insertBeziehung; the bool result again comes
        /// from the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(65549)]
        [PreserveSig]
        public virtual extern bool removeBeziehung([MarshalAs(UnmanagedType.Interface)] person person);

        /// <summary>
        /// This is the same lifecycle member as ScheinDatenClass.CheckOut, but its DispId is
        /// 131076, which is 65540 + 65536. Code that invokes by DispId must use this class's value,
        /// not one copied from another class.
        /// </summary>
        [PreserveSig]
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool CheckOut();

        [DispId(131077)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument crosses as an IDispatch pointer, unlike the person-typed arguments of
        /// insertBeziehung and removeBeziehung.
        /// </summary>
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(131079)]
        [PreserveSig]
        public virtual extern bool IsRemoved();

        [DispId(131080)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// Returns a BSTR converted to a managed string, like the name members above.
        /// </summary>
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [PreserveSig]
        public virtual extern string RefAsString();

        [DispId(131082)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(131083)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both parameters are Optional VARIANTs. An omitted one is passed by C# as Type.Missing,
        /// which COM sees as a missing parameter.
        /// </summary>
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern void UpdateAllObservers(
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object observer,
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object action);

        [DispId(131085)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// The last two IDs follow the same shift: 196610 = 131074 + 65536, and 196611 = 131075 +
        /// 65536.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig]
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
