/*
 * Exposes a creatable COM component to managed code. Constructing the class makes the runtime
 * activate the COM object registered under the CLSID in its Guid attribute. Every method is an
 * extern stub with no managed body, and the call is forwarded to that object. String arguments and
 * results cross as BSTRs, and the marshaller converts them to and from managed strings. The value
 * members all take the same key plus optional zuordnung pair: the readers get_Wert and get_inhalt,
 * the writers SetWert and InsertWert, and RemoveWert and HasWertname. Nothing here enforces an
 * order among CheckOut, CheckIn, UndoCheckOut and SaveChanges.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DalraRo
{
    /// <summary>
    /// Because of ComImport, `new` performs COM activation, so it throws a COMException if that
    /// CLSID is not registered. ClassInterfaceType.None generates no class interface, so callers
    /// reach the object only through the two interfaces it lists.
    /// </summary>
    [ComImport, Guid("B7F79359-019E-4DF1-AE51-C59261AEFEBE"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class KarteiOphthEintragClass : IKarteiOphthEintrag, KarteiOphthEintrag
    {
        /// <summary>
        /// InternalCall with extern means the runtime supplies the call and routes it to the COM
        /// object. DispId 2 is the number late-bound IDispatch callers use for it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void ClearWerte();
        /// <summary>
        /// SpecialName marks this as the getter of a property that takes zuordnung as its argument,
        /// so it is a parameterised property read rather than a plain method.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(10)]
        public virtual extern int get_AnzahlBeiAuge([MarshalAs(UnmanagedType.BStr)] string zuordnung);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool DoComplete();
        /// <summary>
        /// anzeigeOption goes in as a BSTR, and the returned BSTR is converted to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsControlString([MarshalAs(UnmanagedType.BStr)] string anzeigeOption);
        /// <summary>
        /// The bool result is passed back from the component. This class adds no check of key,
        /// value or zuordnung before forwarding them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern bool InsertWert([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] string value, [Optional, MarshalAs(UnmanagedType.BStr)] string zuordnung);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool RemoveWert([MarshalAs(UnmanagedType.BStr)] string key, [Optional, MarshalAs(UnmanagedType.BStr)] string zuordnung);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern bool HasWertname([MarshalAs(UnmanagedType.BStr)] string key, [Optional, MarshalAs(UnmanagedType.BStr)] string zuordnung);
        /// <summary>
        /// get_inhalt and get_Wert have identical signatures but separate DispIds, 11 and 12, so
        /// they are distinct members that the component may answer differently.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(11)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_inhalt([MarshalAs(UnmanagedType.BStr)] string key, [Optional, MarshalAs(UnmanagedType.BStr)] string zuordnung);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Wert([MarshalAs(UnmanagedType.BStr)] string key, [Optional, MarshalAs(UnmanagedType.BStr)] string zuordnung);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void SetWert([MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] string value, [Optional, MarshalAs(UnmanagedType.BStr)] string zuordnung);
        /// <summary>
        /// This member and all below carry DispIds that repeat exactly in the other
        /// Kartei…EintragClass wrappers. A late-bound caller can therefore reach AsString, IsEmpty,
        /// CheckOut and the rest by the same number on any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern bool IsEmpty();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131076)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131077)]
        public virtual extern void CheckIn();
        /// <summary>
        /// The argument is marshalled as an IDispatch pointer, so it must be an object the
        /// marshaller can expose through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131078)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131079)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131080)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131081)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131082)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131083)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both optional arguments are marshalled as VARIANTs, so any value that fits in a VARIANT
        /// may be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131084)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131085)]
        public virtual extern void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196610)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(196611)]
        public virtual extern bool IsNull();
    }
}
