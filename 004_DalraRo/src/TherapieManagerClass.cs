/*
 * Connects .NET to the COM manager class with the Guid below, and the runtime supplies each extern
 * body to pass the call and its marshaled arguments to the COM object. Several members take or
 * return Therapie, KarteikartenZeile and DBList interface pointers, so one call's result can feed
 * another.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("A0B3267D-E227-4799-8A8B-386FF3639359"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class TherapieManagerClass : ITherapieManager, TherapieManager
    {
        /// <summary>
        /// The Therapie argument is marshaled as a Therapie interface pointer, so a result of neu
        /// can be passed in directly.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool loesche([MarshalAs(UnmanagedType.Interface)] Therapie Therapie);
        /// <summary>
        /// Unlike sucheTherapieZuVerordnungsZeile and loescheZuGeloeschterKarteizeile, this takes
        /// its row as a plain object marshaled as IDispatch rather than as a KarteikartenZeile.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        public virtual extern bool loescheWennUngueltig([MarshalAs(UnmanagedType.IDispatch)] object karteizeile);
        /// <summary>
        /// Both rows go across as KarteikartenZeile interface pointers, and the result is a
        /// Therapie interface pointer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        public virtual extern Therapie neu([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile Diagnosenzeile, [MarshalAs(UnmanagedType.Interface)] KarteikartenZeile Verordnungszeile);
        /// <summary>
        /// von and bis are marshaled as OLE Automation DATE values, the double that
        /// DateTime.ToOADate gives. Its fraction is the time of day, so noon adds 0.5.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] [DispId(5)]
        public virtual extern DBList exportiere(DateTime von, DateTime bis, [MarshalAs(UnmanagedType.Interface)] praxisarzt arzt);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        public virtual extern bool loescheUngueltigeTherapien();
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        public virtual extern Therapie sucheTherapieZuVerordnungsZeile([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile karteizeile);
        /// <summary>
        /// nurOhneFolgetherapien crosses as VARIANT_BOOL, so true is sent as -1 and false as 0.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DBList sucheAlleTherapienVonBehFall([MarshalAs(UnmanagedType.Interface)] behandlungsfall fall, bool nurOhneFolgetherapien);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] [DispId(6)]
        public virtual extern DBList sucheAlleTherapienZuDiagZeile([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile karteizeile, bool nurOhneFolgetherapien);
        /// <summary>
        /// The other members use DispIds 1 to 9, while HasType sits at 0x10002 (65538) and IsNull
        /// at 0x10003.
        /// </summary>
        [DispId(0x10002), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        [DispId(0x10003), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsNull();
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool loescheZuGeloeschterKarteizeile([MarshalAs(UnmanagedType.Interface)] KarteikartenZeile karteizeile);
    }
}
