/*
 * Declares managed wrappers for COM classes so that .NET code can create and call them. Each class
 * is marked ComImport and carries a Guid, so `new` on it asks COM to create the object registered
 * under that class id. Each member is an extern method with no managed body, and the runtime sends
 * each call to the live COM object. The parameter marshalling turns strings into BSTRs, object
 * references into IDispatch or interface pointers, and Struct-marked objects into VARIANTs. Each
 * class declares its own dispatch ids, and a name shared across classes does not always carry the
 * same id.
 */
namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    
    
    /// <summary>
    /// COM class wrapper for NotfallVertreterSchein; the TypeLibType flag value 2 marks the class
    /// as creatable. Because ClassInterfaceType.None is set, no class interface is exposed, and
    /// callers reach these members through INotfallVertreterSchein or NotfallVertreterSchein.
    /// Creation throws a COMException when no class is registered under the Guid.
    /// </summary>
    [TypeLibType(((short)(2)))]
    [Guid("83E34D37-C7CC-11D1-9477-0040055DBCBC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class NotfallVertreterScheinClass : INotfallVertreterSchein, NotfallVertreterSchein
    {
        
        /// <summary>
        /// Has no managed body: the runtime sends the call to the COM object's matching member and
        /// marshals the result back. An unmarked bool on a COM member follows the interop default,
        /// a VARIANT_BOOL.
        /// </summary>
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        
        /// <summary>
        /// The argument is passed as an IDispatch pointer, so it must be a COM-visible object or a
        /// COM wrapper; a null reference goes across as a null pointer. How the two objects are
        /// compared happens inside the COM object.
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
        
        /// <summary>
        /// The BSTR that comes back becomes a managed string, and a null BSTR comes back as null.
        /// </summary>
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
        /// Both parameters are optional VARIANTs. When a C# caller leaves one out, Type.Missing is
        /// passed, and COM interop sends it as the VARIANT for a missing parameter, not as an empty
        /// value.
        /// </summary>
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        
        /// <summary>
        /// 131074 is 0x00020002 and 65540 is 0x00010004, so the high 16 bits differ between these
        /// two groups of members. Late-bound callers must use the exact id declared here, not one
        /// copied from another class.
        /// </summary>
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// COM class wrapper for OPSchluessel, with the same member names as
    /// NotfallVertreterScheinClass. Each dispatch id here is 65536 higher: CheckOut is 131076
    /// instead of 65540. Code that dispatches by id must take the ids from this class.
    /// </summary>
    [TypeLibType(((short)(2)))]
    [Guid("09E1E756-C432-4AA3-AEB9-C5921E938921")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class OPSchluesselClass : IOPSchluessel, OPSchluessel
    {
        
        [DispId(131076)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        
        [DispId(131077)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        
        [DispId(131078)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(131079)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsRemoved();
        
        [DispId(131080)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UndoCheckOut();
        
        [DispId(131081)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [DispId(131082)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsPersistent();
        
        [DispId(131083)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [DispId(131084)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(131085)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull are 196610 and 196611 here, while most other classes in this
        /// namespace use 131074 and 131075 for the same names.
        /// </summary>
        [DispId(196610)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(196611)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// COM class wrapper for ObjectExporter, reached through IObjectExporter or ObjectExporter. Its
    /// dispatch ids overlap those of other classes with different meanings: 65543 is ResetCounters
    /// here but IsRemoved in NotfallVertreterScheinClass. Ids are only unique within one class.
    /// </summary>
    [TypeLibType(((short)(2)))]
    [Guid("ABB29241-7CB2-422F-866B-D442CC75DB24")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class ObjectExporterClass : IObjectExporter, ObjectExporter
    {
        
        /// <summary>
        /// Takes the name as a BSTR and returns the COM object's bool result; what the name refers
        /// to and why opening fails are settled inside the COM object.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool OpenDestinationDB([MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Takes and returns IDispatch pointers. The managed result is a runtime callable wrapper,
        /// or null if the COM side returns a null pointer.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object ExportObject([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ExportDBList([MarshalAs(UnmanagedType.IDispatch)] object DBList);
        
        /// <summary>
        /// Shares the name and dispatch id 65543 with ObjectImporterClass.ResetCounters, but each
        /// call goes only to the object it is made on.
        /// </summary>
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ResetCounters();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IstIndividualisierteListe([MarshalAs(UnmanagedType.BStr)] string className);
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// COM class wrapper for ObjectImporter, the counterpart of ObjectExporterClass with
    /// OpenSourceDB and ImportObject in place of the destination members. Its ids 2 to 5 include
    /// SourceDBList at 4, so ImportDBList is 5 here but ExportDBList is 4 in the exporter.
    /// </summary>
    [TypeLibType(((short)(2)))]
    [Guid("86F25DDE-46A7-4418-9AE4-C0D8E0E7D117")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class ObjectImporterClass : IObjectImporter, ObjectImporter
    {
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool OpenSourceDB([MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object ImportObject([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// className goes across as a BSTR and indexName as a VARIANT, so any value that COM
        /// interop can put in a VARIANT may be passed. The result is marshalled as an interface
        /// pointer typed DBList, not as IDispatch.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList SourceDBList([MarshalAs(UnmanagedType.BStr)] string className, [MarshalAs(UnmanagedType.Struct)] object indexName);
        
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ImportDBList([MarshalAs(UnmanagedType.IDispatch)] object DBList);
        
        [DispId(65543)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ResetCounters();
        
        [DispId(65544)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IstIndividualisierteListe([MarshalAs(UnmanagedType.BStr)] string className);
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// COM class wrapper for OleDKGAbrechnungsEinstellungen. It adds three BankverbindungDKGNT
    /// members at ids 8 to 10 to the CheckOut/CheckIn/SaveChanges group, which uses the same ids
    /// (65540 to 65549) as NotfallVertreterScheinClass.
    /// </summary>
    [TypeLibType(((short)(2)))]
    [Guid("95D6A2A9-7DFB-4326-99F2-205CFBAB7CBC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class OleDKGAbrechnungsEinstellungenClass : IDKGAbrechnungsEinstellungen, OleDKGAbrechnungsEinstellungen
    {
        
        /// <summary>
        /// The argument is marshalled as an interface pointer of type TMScript.TMObject, so it must
        /// be an object that the runtime can hand over as that interface. The bool result comes
        /// from the COM object.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool InsertBankverbindungDKGNT([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject bankverbindung);
        
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearBankverbindungenDKGNT();
        
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool RemoveBankverbindungDKGNT([MarshalAs(UnmanagedType.Interface)] TMScript.TMObject bankverbindung);
        
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        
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
        
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// COM class wrapper for OleGebuehrenwert. It has the shared member group at ids 65540 to 65549
    /// and 131074 to 131075, plus IsMoney at id 3.
    /// </summary>
    [TypeLibType(((short)(2)))]
    [Guid("101862CA-0DA8-4BB0-B905-7CD9C289195B")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class OleGebuehrenwertClass : IGebuehrenwert, OleGebuehrenwert
    {
        
        /// <summary>
        /// Takes no arguments and returns the COM object's VARIANT_BOOL as a managed bool.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsMoney();
        
        [DispId(65540)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CheckOut();
        
        [DispId(65541)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CheckIn();
        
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
        
        [DispId(65548)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void UpdateAllObservers([Optional()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [MarshalAs(UnmanagedType.Struct)] object action);
        
        [DispId(65549)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SaveChanges();
        
        [DispId(131074)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [DispId(131075)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// COM class wrapper for OlePLZManager. FindPLZ is its only member, so unlike the other classes
    /// here it declares no HasType or IsNull.
    /// </summary>
    [TypeLibType(((short)(2)))]
    [Guid("98383EFE-0416-4DD1-8DEE-E1CCA4450283")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class OlePLZManagerClass : IPLZManager, OlePLZManager
    {
        
        /// <summary>
        /// The three inputs go across as BSTRs, with null strings passed as null BSTRs, and the
        /// BSTR result comes back as a managed string.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string FindPLZ([MarshalAs(UnmanagedType.BStr)] string Strasse, [MarshalAs(UnmanagedType.BStr)] string hausNr, [MarshalAs(UnmanagedType.BStr)] string wohnort);
    }
}
