/*
 * Lets managed code create and call a COM coclass through extern stubs that the CLR forwards to
 * the COM object registered under the GUID below. Its own members are IsEmpty and an AsString that
 * takes a separator (DispIds 65545 and 65546). The shared lifecycle members follow at 196612 to
 * 196621 and 262146/262147, each 131072 above its ScheinDatenClass counterpart. Nothing is stored
 * on the managed side.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("17B29E1D-63EB-4D96-938F-421E40D08418")]
    public class SprechstundenbedarfClass : ISprechstundenbedarf, Sprechstundenbedarf
    {
        /// <summary>
        /// The emptiness test is answered by the COM object. The managed class keeps nothing that
        /// could answer it locally.
        /// </summary>
        [DispId(65545)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsEmpty();

        /// <summary>
        /// Unlike SonstigePersonClass.AsString, sep carries no Optional marker, so every C# caller
        /// must pass it. It travels as a BSTR, and the result comes back as a BSTR converted to a
        /// managed string.
        /// </summary>
        [DispId(65546)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString([MarshalAs(UnmanagedType.BStr)] string sep);

        /// <summary>
        /// Same member as ScheinDatenClass.CheckOut with its DispId shifted by 2 × 65536: 65540 +
        /// 131072 = 196612. Copying DispIds from another class would address the wrong member.
        /// </summary>
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(196612)]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(196613)]
        [PreserveSig]
        public virtual extern void CheckIn();

        /// <summary>
        /// The argument is marshalled as an IDispatch pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(196614)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(196615)]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(196616)]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The BSTR result is copied into a managed string and freed by the marshaller.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [PreserveSig]
        [DispId(196617)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern string RefAsString();

        [DispId(196618)]
        [PreserveSig]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();

        [PreserveSig]
        [DispId(196619)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Either Optional VARIANT argument may be omitted; C# then passes Type.Missing, which COM
        /// receives as a missing parameter.
        /// </summary>
        [DispId(196620)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        public virtual extern void UpdateAllObservers(
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object observer,
            [MarshalAs(UnmanagedType.Struct)]
            [Optional]
            object action);

        [PreserveSig]
        [DispId(196621)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();

        /// <summary>
        /// Same shift as above: 262146 = 131074 + 131072, and IsNull's 262147 = 131075 + 131072.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(262146)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig]
        [DispId(262147)]
        public virtual extern bool IsNull();
    }
}
