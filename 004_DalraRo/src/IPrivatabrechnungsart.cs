/*
 * Declares another dispatch-only COM interface. It adds list-editing calls for texts and for
 * single-precision values, and calls that read or set a value together with a unit string. The
 * index-based insert and remove calls take a 16-bit short, so positions are limited to
 * -32768..32767 on the managed side. Their boolean results come straight from the server. The
 * trailing members reuse the ids 0x10004–0x1000d and 0x20002–0x20003 that
 * IPrivatabrechnungsEinstellungen uses.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid identifies the COM interface, and TypeLibType 0x1000 with InterfaceType 2 declares
    /// it dispatchable only. Member order therefore carries no meaning, but every DispId must match
    /// the server's.
    /// </summary>
    [Guid("291FDF73-1A5B-11D3-9703-00400564C3EC"), TypeLibType((short) 0x1000), ComImport, InterfaceType((short) 2)]
    public interface IPrivatabrechnungsart
    {
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void clearTexte();
        /// <summary>
        /// The text is converted to a BSTR for the call, and the boolean reply is passed back
        /// unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        bool insertText([MarshalAs(UnmanagedType.BStr)] string neuerText);
        /// <summary>
        /// The index marshals as a 16-bit integer, so a managed int must be cast to short, and
        /// values above 32767 cannot be expressed.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertTextAt(short index, [MarshalAs(UnmanagedType.BStr)] string neuerText);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        bool removeTextAt(short index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        void clearStationaerAbschlaege();
        /// <summary>
        /// The value is a 32-bit float, so a decimal such as 0.1 reaches the server only
        /// approximately.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertStationaerAbschlag(float neuerAbschlag);
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool insertStationaerAbschlagAt(short index, float neuerAbschlag);
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool removeStationaerAbschlagAt(short index);
        /// <summary>
        /// The unit name goes over as a BSTR, and the result is a 32-bit float chosen by the server
        /// for that unit.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        float PunktwertInEinheit([MarshalAs(UnmanagedType.BStr)] string Einheit);
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        float PunktwertInStandardeinheit();
        /// <summary>
        /// Value and unit travel together in one dispatch call, so the server receives them as a
        /// pair.
        /// </summary>
        [DispId(0x12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetPunktwertMitEinheit(float Wert, [MarshalAs(UnmanagedType.BStr)] string Einheit);
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        string GetPunktwerteinheit();
        /// <summary>
        /// From here the ids jump from the 8–0x13 range to 0x10004. Both ranges must stay as they
        /// are, because Invoke resolves each call by its id alone.
        /// </summary>
        [DispId(0x10004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x10005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [DispId(0x10006), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x10007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [DispId(0x10008), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UndoCheckOut();
        [DispId(0x10009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1000a)]
        bool IsPersistent();
        [DispId(0x1000b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x1000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [MarshalAs(UnmanagedType.Struct), Optional] object action);
        [DispId(0x1000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [DispId(0x20002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20003)]
        bool IsNull();
    }
}
