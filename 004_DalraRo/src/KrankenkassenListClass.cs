/*
 * Makes a COM class, found by the GUID on its declaration, usable from .NET. Every member is an
 * extern method with no managed body, so each call goes through COM interop to the underlying
 * object, with the arguments and results converted as the attributes say. The search methods come
 * in pairs: one returns a single late-bound IDispatch object, and its FindAll partner returns a
 * KrankenkassenList, the interface this class itself implements. Other methods return DBList or
 * EZObjectList results, and several take VARIANT arguments that callers may leave out.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ComImport makes `new KrankenkassenListClass()` create the COM object registered under this
    /// Guid. ClassInterfaceType.None means no class interface is generated, so members are reached
    /// through the implemented interfaces or by DispId.
    /// </summary>
    [ComImport()]
    [Guid("1BCF30FD-5251-11D4-984D-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class KrankenkassenListClass : IKrankenkassenList, KrankenkassenList
    {
        /// <summary>
        /// ik is passed as a BSTR and ktug as a 16-bit short, so only -32768..32767 fits. The
        /// result comes back as an IDispatch object typed as object, which the caller must cast or
        /// late-bind to use.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByIKAndKTUG([In()] [MarshalAs(UnmanagedType.BStr)] string ik, short ktug);
        
        /// <summary>
        /// Takes the same key as FindByIKAndKTUG, but the result is marshalled as an interface
        /// pointer and wrapped as KrankenkassenList, so it can be passed wherever this list type is
        /// expected.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern KrankenkassenList FindAllByIKAndKTUG([In()] [MarshalAs(UnmanagedType.BStr)] string ik, short ktug);
        
        /// <summary>
        /// Single-result lookup keyed by one BSTR vknr, returned as an untyped IDispatch object.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByVKNR([In()] [MarshalAs(UnmanagedType.BStr)] string vknr);
        
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern KrankenkassenList FindAllByVKNR([In()] [MarshalAs(UnmanagedType.BStr)] string vknr);
        
        /// <summary>
        /// Follows the FindBy pattern, keyed by ortsname; its FindAll partner follows next.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindByOrtsname([In()] [MarshalAs(UnmanagedType.BStr)] string ortsname);
        
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern KrankenkassenList FindAllByOrtsname([In()] [MarshalAs(UnmanagedType.BStr)] string ortsname);
        
        /// <summary>
        /// In hex, 65537 is 0x10001, 131074 is 0x20002 and 196610 is 0x30002, so these ids sit in
        /// high-word groups 1, 2 and 3, apart from 1..6 above. Late-bound IDispatch callers reach a
        /// member by this number, so each value must match the COM object's dispatch ids.
        /// </summary>
        [DispId(65537)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern EZObjectList FindAllObjects([In()] [MarshalAs(UnmanagedType.BStr)] string searchstring);
        
        /// <summary>
        /// matchPrefix is an ordinary bool argument and is required, unlike the optional VARIANTs
        /// further down.
        /// </summary>
        [DispId(65538)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FindObject([In()] [MarshalAs(UnmanagedType.BStr)] string searchstring, bool matchPrefix);
        
        [DispId(65539)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object CreateTransientObject();
        
        /// <summary>
        /// SpecialName marks this as a property accessor for an indexed Item. The 32-bit index is
        /// passed through unchecked, and the result is wrapped as TMScript.TMObject.
        /// </summary>
        [DispId(131095)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMObject get_Item(int index);
        
        /// <summary>
        /// preselect is a VARIANT marked Optional, so callers may omit it.
        /// </summary>
        [DispId(131077)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Auswahl([MarshalAs(UnmanagedType.Struct)] [Optional()] object preselect);
        
        /// <summary>
        /// The int anzahl comes before the optional preselect, so it must always be given.
        /// </summary>
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMax(int anzahl, [MarshalAs(UnmanagedType.Struct)] [Optional()] object preselect);
        
        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsEmpty();
        
        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSorted();
        
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Copy();
        
        /// <summary>
        /// Item is marshalled as IDispatch, so the argument must be an object COM can expose
        /// through that interface.
        /// </summary>
        [DispId(131082)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Contains([MarshalAs(UnmanagedType.IDispatch)] object Item);
        
        /// <summary>
        /// paramArray is a VARIANT passed by ref, so the COM side can replace it and the caller
        /// sees the new value after the call. If maxEntries is left out, C# passes 0.
        /// </summary>
        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList Select([In()] [MarshalAs(UnmanagedType.BStr)] string query, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray, [Optional()] int maxEntries);
        
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMitTitel([In()] [MarshalAs(UnmanagedType.BStr)] string titel, [MarshalAs(UnmanagedType.Struct)] [Optional()] object preselect);
        
        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList AuswahlMaxMitTitel(int anzahl, [In()] [MarshalAs(UnmanagedType.BStr)] string titel, [MarshalAs(UnmanagedType.Struct)] [Optional()] object preselect);
        
        /// <summary>
        /// orderBy is a second required BSTR; paramArray stays optional and by ref, as in Select.
        /// </summary>
        [DispId(131086)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SelectOrdered([In()] [MarshalAs(UnmanagedType.BStr)] string query, [In()] [MarshalAs(UnmanagedType.BStr)] string orderBy, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        [DispId(131087)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList FilteredBy([In()] [MarshalAs(UnmanagedType.BStr)] string query, [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        [DispId(131088)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DisableEditFunctions();
        
        /// <summary>
        /// All three arguments are required: wartung as IDispatch, makeBackup and progressTitle as
        /// VARIANTs.
        /// </summary>
        [DispId(131089)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool RemoveObjectsFromDB([MarshalAs(UnmanagedType.IDispatch)] object wartung, [MarshalAs(UnmanagedType.Struct)] object makeBackup, [MarshalAs(UnmanagedType.Struct)] object progressTitle);
        
        /// <summary>
        /// Unlike Select, paramArray is not optional here, so a value must be supplied and may come
        /// back changed.
        /// </summary>
        [DispId(131090)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectWithProgress([MarshalAs(UnmanagedType.IDispatch)] object wartung, [In()] [MarshalAs(UnmanagedType.BStr)] string title, [In()] [MarshalAs(UnmanagedType.BStr)] string query, [MarshalAs(UnmanagedType.Struct)] ref object paramArray);
        
        [DispId(131091)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct)] [Optional()] object observer, [MarshalAs(UnmanagedType.Struct)] [Optional()] object @object, [MarshalAs(UnmanagedType.Struct)] [Optional()] object action);
        
        [DispId(131092)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Insert([MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        
        /// <summary>
        /// position is a 32-bit int passed through unchecked; toAdd goes as IDispatch, as in Insert
        /// and Remove.
        /// </summary>
        [DispId(131093)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertAt(int position, [MarshalAs(UnmanagedType.IDispatch)] object toAdd);
        
        [DispId(131094)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.IDispatch)] object toRemove);
        
        /// <summary>
        /// Typename is marshalled in as a BSTR; the bool result comes straight from the COM method.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([In()] [MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
}
