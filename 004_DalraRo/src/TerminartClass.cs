/*
 * Declares the COM class Terminart. Its own members add or remove a Terminressourcengruppe and
 * append a Sperrzeit from a von time, a bis time and a comment. The Terminressourcengruppe
 * arguments cross the boundary as COM interface pointers, the times as COM dates and the comment
 * as a BSTR. The shared members keep the same dispatch ids as in most of the sibling classes. The
 * runtime supplies every body and forwards each call to the COM object created from the class
 * GUID.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// new creates the COM object registered under this GUID, and callers reach it only through
    /// ITerminart and Terminart.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("BDA14A76-7C5A-47F3-968B-3C5392FB139B"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class TerminartClass : ITerminart, Terminart
    {
        /// <summary>
        /// InsertRessourcengruppe and RemoveRessourcengruppe take the group object itself, so the
        /// caller must already hold a Terminressourcengruppe reference. That reference is passed as
        /// a COM interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        public virtual extern void InsertRessourcengruppe([MarshalAs(UnmanagedType.Interface)] Terminressourcengruppe neueRessourcengruppe);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        public virtual extern void RemoveRessourcengruppe([MarshalAs(UnmanagedType.Interface)] Terminressourcengruppe alteRessourcengruppe);
        /// <summary>
        /// AppendSperrzeit has dispatch id 10, the same number Summe has in SummenlisteClass, so an
        /// id only has meaning within one class. The von and bis values cross as COM DATE values,
        /// which drop DateTime.Kind, and Kommentar crosses as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10)]
        public virtual extern void AppendSperrzeit(DateTime von, DateTime bis, [MarshalAs(UnmanagedType.BStr)] string Kommentar);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10005)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000b)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, so a caller may omit either one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000c)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000d)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit at 0x20002 and 0x20003, outside the 0x1000x block.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20003)]
        public virtual extern bool IsNull();
    }
}
