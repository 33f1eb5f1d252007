/*
 * Declares COM interop bindings: two dispatch-only interfaces and four creatable COM classes, none
 * of whose members has a managed body, so every call is forwarded to the COM object behind the
 * wrapper. A group of twelve members, from CheckOut through IsNull, recurs in every type except
 * IfapComClass, under one of two DispId numbering schemes. Strings cross the boundary as BSTR,
 * object arguments as VARIANT or IDispatch, and return values come back converted to managed
 * types. No state is kept on the managed side, and nothing here enforces an order of calls.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport marks this as an existing COM interface identified by the Guid. InterfaceType 2 is
    /// InterfaceIsIDispatch, so every call goes through IDispatch::Invoke with the member's DispId,
    /// and TypeLibType 4096 is the dispatchable flag.
    /// </summary>
    [Guid("7D93C95B-C472-43ED-9EE1-BDB2AE43F04C"), TypeLibType(4096), ComImport, InterfaceType((short) 2)]
    public interface IZusatzdaten
    {
        /// <summary>
        /// The DispIds here run 5, 8, 6, which is not declaration order. For a dispatch-only
        /// interface the DispId, not the position, selects the server member, so reordering lines
        /// is harmless but changing a number calls a different member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        bool HatAttribut([MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// The returned BSTR is converted to a managed string. Declared as a plain method with the
        /// get_ prefix, so managed callers pass the index explicitly.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        string get_AttributName(int index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        void EntferneAttribut([MarshalAs(UnmanagedType.Struct)] object index);
        /// <summary>
        /// 65540 is 0x10004, and the members down to SaveChanges continue through 65549 (0x1000d).
        /// This is the same numbering ImportInformationClass and KVKDatenClass use for these
        /// members.
        /// </summary>
        [DispId(65540), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65541)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65542)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(65543), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65544)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65545)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65546)]
        bool IsPersistent();
        [DispId(65547), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs, so callers may pass neither, one or both.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65548)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(65549), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
        /// <summary>
        /// HasType and IsNull sit in a separate block, 0x20002 and 0x20003, rather than continuing
        /// after SaveChanges at 65549.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20003)]
        bool IsNull();
    }

    /// <summary>
    /// Declares the same shared members as IZusatzdaten, minus its three attribute members, with
    /// every DispId shifted one block up. CheckOut is 0x20004 here but 0x10004 there, so DispIds
    /// must not be copied between the two interfaces.
    /// </summary>
    [Guid("0740E576-7AB9-4363-AB0E-0E010B1142D7"), TypeLibType(4096), ComImport, InterfaceType((short) 2)]
    public interface IZusatzinhalte
    {
        /// <summary>
        /// 0x20004 through 0x2000d cover CheckOut to SaveChanges, matching the numbering of
        /// InternetSeiteClass.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20005)]
        void CheckIn();
        [DispId(0x20006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsRemoved();
        [DispId(0x20008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20009)][return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000a)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveChanges();
        /// <summary>
        /// 0x30002 here, against 0x20002 for the same member in IZusatzdaten: the separate
        /// HasType/IsNull block moves up together with the rest.
        /// </summary>
        [DispId(0x30002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsNull();
    }

    /// <summary>
    /// TypeLibType 2 is the creatable flag, so `new IfapComClass()` asks COM to create the object
    /// registered under this Guid. ClassInterfaceType.None means no class interface is generated,
    /// so the members are reached through the interfaces the class implements.
    /// </summary>
    [Guid("51E80B42-CEE9-4C7D-80BB-C35F5A06E4AD"), TypeLibType(2), ClassInterface(ClassInterfaceType.None), ComImport]
    public class IfapComClass : IIfapCom, IfapCom
    {
        /// <summary>
        /// extern with InternalCall and MethodCodeType.Runtime means there is no managed body; the
        /// runtime forwards the call to the wrapped COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        public virtual extern void ShowIfapApp();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern void HideIfapApp();
        /// <summary>
        /// The code string is passed as a BSTR, and the method returns nothing, so no result comes
        /// back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        public virtual extern void ShowICDMedicaments([MarshalAs(UnmanagedType.BStr)] string icdCode);
        /// <summary>
        /// StringList and Patient cross as COM interface pointers. The second parameter happens to
        /// share the method's name, which C# allows. The last two parameters are optional, and the
        /// int result comes straight from the server.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CheckInteraction([MarshalAs(UnmanagedType.Interface)] StringList pznList, bool ShowIfapApp, [MarshalAs(UnmanagedType.Interface), Optional] Patient Patient, [Optional] bool medicaments);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern bool ShowMedicament([MarshalAs(UnmanagedType.BStr)] string pznOrName, bool isPZN);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern bool InitComInterface();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool ExitComInterface();
        /// <summary>
        /// Each of these three calls returns the server's bool as reported. No managed code checks
        /// it, so a caller that depends on initialization must test the result itself.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsComInterfaceAvailable();
        /// <summary>
        /// The result is marshalled as IDispatch and arrives as a plain object. Callers must cast
        /// it or use late binding. objectType is an optional BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)][return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object GetObjectsFromPZNs([MarshalAs(UnmanagedType.Interface)] StringList pznList, [Optional, MarshalAs(UnmanagedType.BStr)] string objectType);
        /// <summary>
        /// fallOrPatient is an optional IDispatch, so any COM object exposing IDispatch can be
        /// passed. isMedicament is optional too.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CheckCave([MarshalAs(UnmanagedType.Interface)] StringList verordnungsObjects, [MarshalAs(UnmanagedType.IDispatch), Optional] object fallOrPatient, [Optional] bool isMedicament);
        /// <summary>
        /// Takes the same parameter list as CheckCave but returns nothing.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ShowCave([MarshalAs(UnmanagedType.Interface)] StringList verordnungsObjects, [Optional, MarshalAs(UnmanagedType.IDispatch)] object fallOrPatient, [Optional] bool isMedicament);
        /// <summary>
        /// Same trailing parameters as CheckCave, in the same order, preceded by an extra IDispatch
        /// argument. Argument positions must shift by one relative to CheckCave.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CheckCaveWithIFox([MarshalAs(UnmanagedType.IDispatch)] object iFoxOCX, [MarshalAs(UnmanagedType.Interface)] StringList verordnungsObjects, [Optional, MarshalAs(UnmanagedType.IDispatch)] object fallOrPatient, [Optional] bool isMedicament);
    }

    /// <summary>
    /// Creatable COM class whose shared members use the 0x10004 block and 0x20002/0x20003, the same
    /// numbers as IZusatzdaten.
    /// </summary>
    [Guid("3655D0B5-8CCB-41B5-B9E8-E44000763FE2"), TypeLibType(2), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class ImportInformationClass : IImportInformation, ImportInformation
    {
        /// <summary>
        /// CheckOut at 0x10004 here is the number IZusatzdaten writes in decimal as 65540.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UndoCheckOut();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10009)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x1000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// HasType and IsNull keep the 0x20002/0x20003 pair that follows the 0x1000d block.
        /// </summary>
        [DispId(0x20002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Creatable COM class whose shared members follow the IZusatzinhalte numbering, 0x20004
    /// through 0x2000d plus 0x30002/0x30003.
    /// </summary>
    [Guid("BCE2F517-59CC-11D2-9627-00400564C3EC"), ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(2)]
    public class InternetSeiteClass : IInternetSeite, InternetSeite
    {
        /// <summary>
        /// IsValid holds 0x10004, the DispId that ImportInformationClass and KVKDatenClass give to
        /// CheckOut. A CheckOut call sent with 0x10004 to this object would reach IsValid instead.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsValid();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20004)]
        public virtual extern bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000a)]
        public virtual extern bool IsPersistent();
        [DispId(0x2000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Two optional VARIANT arguments, as in every other type that declares this member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2000c)]
        public virtual extern void UpdateAllObservers([MarshalAs(UnmanagedType.Struct), Optional] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        /// <summary>
        /// 0x30002/0x30003 here match IZusatzinhalte, not the 0x2000x pair of the other classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30002)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30003)]
        public virtual extern bool IsNull();
    }

    /// <summary>
    /// Creatable COM class with the same member list and DispIds as ImportInformationClass; only
    /// the Guid and the implemented interfaces differ.
    /// </summary>
    [Guid("83E34D36-C7CC-11D1-9477-0040055DBCBC"), ClassInterface(ClassInterfaceType.None), TypeLibType(2), ComImport]
    public class KVKDatenClass : IKVKDaten, KVKDaten
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10004)]
        public virtual extern bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CheckIn();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10006)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10007)]
        public virtual extern bool IsRemoved();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10008)]
        public virtual extern void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)][return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both arguments are optional VARIANTs at 0x1000c.
        /// </summary>
        [DispId(0x1000c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        /// <summary>
        /// IsNull at 0x20003 closes the pair, and its bool result comes straight from the server.
        /// </summary>
        [DispId(0x20003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
    }
}
