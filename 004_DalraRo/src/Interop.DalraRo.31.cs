/*
 * Declares managed proxies for three creatable COM classes, so .NET code can construct them with
 * new and call their members directly. Each class carries a CLSID in its Guid attribute and
 * implements a pair of interfaces. Every method is an extern InternalCall with no managed body, so
 * the runtime forwards each call to the COM object. Two of the classes share one member set with
 * identical dispatch IDs, while the third adds members of its own and numbers the shared ones
 * differently.
 */
namespace DalraRo {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes new KontodatenClass() create the COM object registered under
    /// that CLSID. ClassInterfaceType.None means no class interface is generated, so members are
    /// reached through IKontodaten or Kontodaten. FCanCreate marks the class as creatable from its
    /// type library.
    /// </summary>
    [
ComImport(),
Guid("9EBE1627-8428-4B07-8C26-8CBE1AEEC7A5"),
ClassInterface(ClassInterfaceType.None),
TypeLibType(TypeLibTypeFlags.FCanCreate)
]
    public class KontodatenClass : IKontodaten, Kontodaten {
        
        // Methods:
        [
DispId(0x10004), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool CheckOut();
        
        /// <summary>
        /// Being virtual extern with InternalCall, the runtime supplies the body and routes the
        /// call to the underlying COM object. The DispId must equal the ID the type library gives
        /// this member, or late-bound calls reach a different member or fail.
        /// </summary>
        [
DispId(0x10005), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void CheckIn();
        
        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so the object passed must expose
        /// IDispatch.
        /// </summary>
        [
DispId(0x10006), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [
DispId(0x10007), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsRemoved();
        
        [
DispId(0x10008), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void UndoCheckOut();
        
        /// <summary>
        /// The string comes back as a COM BSTR. The interop marshaler converts it to a managed
        /// string and releases the BSTR, so the caller owns nothing unmanaged.
        /// </summary>
        [
DispId(0x10009), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [
DispId(0x1000A), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsPersistent();
        
        /// <summary>
        /// The managed string is marshaled to a BSTR for the duration of the call.
        /// </summary>
        [
DispId(0x1000B), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// UnmanagedType.Struct marshals each object as a VARIANT. Optional lets callers leave
        /// either argument out.
        /// </summary>
        [
DispId(0x1000C), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void UpdateAllObservers(
            [Optional, MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        
        [
DispId(0x1000D), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void SaveChanges();
        
        /// <summary>
        /// This member and IsNull use IDs in the 0x2xxxx range, while the members above use
        /// 0x1xxxx. Each value must stay exactly as the type library defines it.
        /// </summary>
        [
DispId(0x20002), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [
DispId(0x20003), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Has its own CLSID but the same member set and the same dispatch IDs as KontodatenClass. It
    /// implements IKostentraeger and Kostentraeger, so it cannot be cast to IKontodaten despite the
    /// identical members.
    /// </summary>
    [
ComImport(),
Guid("40445574-D6BD-11D2-96C4-00400564C3EC"),
ClassInterface(ClassInterfaceType.None),
TypeLibType(TypeLibTypeFlags.FCanCreate)
]
    public class KostentraegerClass : IKostentraeger, Kostentraeger {
        
        // Methods:
        [
DispId(0x10004), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool CheckOut();
        
        [
DispId(0x10005), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void CheckIn();
        
        [
DispId(0x10006), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [
DispId(0x10007), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsRemoved();
        
        [
DispId(0x10008), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void UndoCheckOut();
        
        [
DispId(0x10009), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [
DispId(0x1000A), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsPersistent();
        
        [
DispId(0x1000B), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [
DispId(0x1000C), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void UpdateAllObservers(
            [Optional, MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        
        [
DispId(0x1000D), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void SaveChanges();
        
        [
DispId(0x20002), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [
DispId(0x20003), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Adds nine members with IDs 15 through 0x17. Its members shared with the other two classes
    /// carry IDs one range higher: CheckOut is 0x20004 here but 0x10004 above. IDs therefore cannot
    /// be copied between these classes.
    /// </summary>
    [
ComImport(),
Guid("4044557B-D6BD-11D2-96C4-00400564C3EC"),
ClassInterface(ClassInterfaceType.None),
TypeLibType(TypeLibTypeFlags.FCanCreate)
]
    public class KrankenkasseClass : IKrankenkasse, Krankenkasse {
        
        // Methods:
        [
DispId(15), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void ClearUnzulaessigeKVBereiche();
        
        /// <summary>
        /// KVBereich is a 16-bit short, so only values from -32768 to 32767 can be passed. The bool
        /// result is whatever the COM object returns for this call.
        /// </summary>
        [
DispId(0x10), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool InsertUnzulaessigerKVBereich(short KVBereich);
        
        /// <summary>
        /// Takes the same short KVBereich argument as the insert call and the
        /// IsZulaessigFuerKVBereich query below.
        /// </summary>
        [
DispId(0x11), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool RemoveUnzulaessigerKVBereich(short KVBereich);
        
        /// <summary>
        /// Returns a BSTR that the marshaler turns into a managed string.
        /// </summary>
        [
DispId(0x12), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string UnzulaessigeKVBereicheAsString();
        
        /// <summary>
        /// quartal is marked Optional without a default value, so a C# caller that omits it passes
        /// default(int), which is 0.
        /// </summary>
        [
DispId(0x13), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsGueltigFuerQuartal([Optional] int quartal);
        
        /// <summary>
        /// DispId(20) is decimal, equal to 0x14. It follows 0x13 and precedes 0x15 in this class's
        /// sequence.
        /// </summary>
        [
DispId(20), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsZulaessigFuerKVBereich(short KVBereich);
        
        [
DispId(0x15), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsBundesweitZulaessig();
        
        [
DispId(0x16), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsPraxisgebuehrFrei();
        
        [
DispId(0x17), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool HasVeraxStatistik();
        
        /// <summary>
        /// This is the same CheckOut as in the other classes, but under 0x20004, because this
        /// class's numbering of shared members is shifted.
        /// </summary>
        [
DispId(0x20004), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool CheckOut();
        
        [
DispId(0x20005), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void CheckIn();
        
        [
DispId(0x20006), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [
DispId(0x20007), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsRemoved();
        
        [
DispId(0x20008), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void UndoCheckOut();
        
        /// <summary>
        /// Same BSTR-to-string conversion as in the other classes, under this class's shifted ID.
        /// </summary>
        [
DispId(0x20009), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [
DispId(0x2000A), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsPersistent();
        
        [
DispId(0x2000B), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        /// <summary>
        /// Both optional parameters are again marshaled as VARIANTs under UnmanagedType.Struct.
        /// </summary>
        [
DispId(0x2000C), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void UpdateAllObservers(
            [Optional, MarshalAs(UnmanagedType.Struct)] object observer, 
            [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        
        [
DispId(0x2000D), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern void SaveChanges();
        
        [
DispId(0x30002), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        /// <summary>
        /// Along with HasType, uses the highest range in this class, 0x3xxxx, compared with 0x2xxxx
        /// for the same members in the other two classes.
        /// </summary>
        [
DispId(0x30003), 
MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)
]
        public virtual extern bool IsNull();
    }
}
