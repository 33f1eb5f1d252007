/*
 * Declares the late-bound COM contract for a health-insurer record. It maintains and queries a set
 * of inadmissible KV regions, checks validity for a quarter and for nationwide use, and answers
 * flag queries. It also carries the shared checkout, persistence, type and observer members, all
 * dispatched through IDispatch by DispId.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType((short) 2), TypeLibType((short) 0x1000), Guid("40445579-D6BD-11D2-96C4-00400564C3EC")]
    public interface IKrankenkasse
    {
        /// <summary>
        /// Clear, Insert and Remove change the region set held by the COM object, and
        /// UnzulaessigeKVBereicheAsString reads that set back as a single BSTR.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearUnzulaessigeKVBereiche();
        /// <summary>
        /// The region number is a 16-bit short, so an int value needs an explicit narrowing cast
        /// before it can be passed.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool InsertUnzulaessigerKVBereich(short KVBereich);
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool RemoveUnzulaessigerKVBereich(short KVBereich);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string UnzulaessigeKVBereicheAsString();
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsGueltigFuerQuartal([Optional] int quartal);
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsZulaessigFuerKVBereich(short KVBereich);
        [DispId(0x15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsBundesweitZulaessig();
        [DispId(0x16), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPraxisgebuehrFrei();
        [DispId(0x17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasVeraxStatistik();
        /// <summary>
        /// From here the shared members use DispIds starting at 0x20004, and HasType and IsNull use
        /// 0x30002 and 0x30003. The sibling interfaces use 0x10004 and 0x20002 for the same
        /// members, so IDs must not be copied between these interfaces.
        /// </summary>
        [DispId(0x20004), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool CheckOut();
        [DispId(0x20005), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void CheckIn();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20006)]
        bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        [DispId(0x20007), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsRemoved();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20008)]
        void UndoCheckOut();
        [DispId(0x20009), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();
        [DispId(0x2000a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsPersistent();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x2000b)]
        bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        [DispId(0x2000c), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateAllObservers([Optional, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, MarshalAs(UnmanagedType.Struct)] object action);
        [DispId(0x2000d), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SaveChanges();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30002)]
        bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x30003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool IsNull();
    }
}
