/*
 * Declares a dispatch-only COM interface whose members return names and lists and accept TMScript
 * objects in insert and remove calls. Each object argument is marshalled as an interface pointer
 * of its declared type, and each DBList result comes back as an interface reference. Besides the
 * methods with ids 12–0x1b, the interface carries the same shared block of ids 0x10004–0x1000d and
 * 0x20002–0x20003 as IPrivatabrechnungsEinstellungen and IPrivatabrechnungsart.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using TMScript;

    /// <summary>
    /// The Guid ties this declaration to the COM interface id. InterfaceType 2 means calls go
    /// through IDispatch by DispId rather than through vtable slots.
    /// </summary>
    [TypeLibType((short) 0x1000), Guid("D9784898-0CE5-11D2-94C6-0040055DBCBC"), ComImport, InterfaceType((short) 2)]
    public interface IPrivatabrechnungsgruppe
    {
        /// <summary>
        /// Declared as a method, not a property, and the BSTR it returns is converted into a
        /// managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Name();
        /// <summary>
        /// The list is returned as an interface reference to DBList, so its contents stay on the
        /// COM side and are reached through that interface.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList Aerzte();
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void clearBGBankverbindungen();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
        void clearPrivatBankverbindungen();
        /// <summary>
        /// The bank object crosses as a TMObject interface pointer, and the boolean result is the
        /// server's reply.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        bool insertBGBankverbindung([MarshalAs(UnmanagedType.Interface)] TMObject neueBGBank);
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertPrivatBankverbindung([MarshalAs(UnmanagedType.Interface)] TMObject neuePrivatBank);
        /// <summary>
        /// Removal takes the same TMObject interface type as insertion, and the server's boolean
        /// reply is returned as is.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        bool removeBGBankverbindung([MarshalAs(UnmanagedType.Interface)] TMObject alteBGBank);
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool removePrivatBankverbindung([MarshalAs(UnmanagedType.Interface)] TMObject altePrivatBank);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void clearMahngebuehren();
        /// <summary>
        /// The position is a 16-bit short, limiting it to -32768..32767 on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        bool removeMahngebuehrAt(short index);
        /// <summary>
        /// Unlike the bank calls, which pass only an object, this call pairs a 16-bit position with
        /// a TMMoney interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        bool insertMahngebuehrAt(short index, [MarshalAs(UnmanagedType.Interface)] TMMoney neueMahngebuehr);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x17)]
        void clearPraxisaerzte();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x18)]
        void RechnungskopfDatenInit();
        /// <summary>
        /// The argument crosses as a praxisarzt interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        bool insertPraxisArzt([MarshalAs(UnmanagedType.Interface)] praxisarzt praxisarzt);
        /// <summary>
        /// The call takes a praxisarzt interface and a boolean flag, both passed by value through
        /// Invoke, and returns a DBList interface reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DBList CheckRemovePraxisarzt([MarshalAs(UnmanagedType.Interface)] praxisarzt doctorToRename, bool silentFlag);
        /// <summary>
        /// This call takes a single praxisarzt interface pointer and returns only a boolean.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        bool RemovePraxisarzt([MarshalAs(UnmanagedType.Interface)] praxisarzt doctorToRemove);
        /// <summary>
        /// The shared block starts at 0x10004, apart from the interface's own ids 12–0x1b. Keeping
        /// that gap and those exact numbers is what lets Invoke reach the right server method.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10004)]
        bool CheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10005)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10008)]
        void UndoCheckOut();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x1000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        /// <summary>
        /// Both parameters are optional VARIANTs (UnmanagedType.Struct), so callers may leave
        /// either one out.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000c)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x20003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
