/*
 * Declares late-bound COM dispinterfaces through which managed code calls objects of an external
 * automation server. Each interface is ComImport with InterfaceIsIDispatch, so the runtime sends a
 * call through IDispatch using the DispId on the method rather than a vtable slot, and the server
 * must publish the same DispIds. Strings cross as BSTR, object arguments as IDispatch pointers,
 * interface pointers or VARIANTs as each MarshalAs says. Nothing is stored here; every result
 * comes from the server object behind the runtime callable wrapper.
 */
namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface ID the runtime queries for when a COM object is cast to this type;
    /// if the object does not answer to it, the cast throws InvalidCastException. TypeLibType 4096
    /// is the dispatchable type flag, the same value the other interfaces write as 0x1000.
    /// </summary>
    [ComImport, Guid("93350a89-f181-11d2-96d9-00400564c3ec"), TypeLibType(4096), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IUserManager {
        [PreserveSig, DispId(1)]
        bool HasUserRight([In, MarshalAs(UnmanagedType.BStr)] string userright, bool showMsg, [Optional, MarshalAs(UnmanagedType.Interface)] praxisarzt praxisarzt);

        [PreserveSig, DispId(2)]
        bool PromptForPasswordOfTheDay();

        [PreserveSig, DispId(3)]
        bool PromptForMagicPassword();

        [PreserveSig, DispId(4)]
        bool PromptForReenterPassword();

        [PreserveSig, DispId(5)]
        bool PromptForPraxisPasswordOfTheDay();

        [PreserveSig, DispId(6)]
        bool HasAccessTo([In, MarshalAs(UnmanagedType.IDispatch)] object fall);

        [PreserveSig, DispId(7)]
        bool IstWerbungAbgeschaltet();

        [PreserveSig, DispId(8)]
        bool WerbungAbschalten([In, MarshalAs(UnmanagedType.BStr)] string schluessel);

        [PreserveSig, DispId(9)]
        bool IstImpfDocFreigeschaltet();

        [PreserveSig, DispId(10)]
        bool ImpfDocFreischalten([In, MarshalAs(UnmanagedType.BStr)] string schluessel);

        [PreserveSig, DispId(11)]
        bool IstBdtExportFreigeschaltet();

        [PreserveSig, DispId(12)]
        bool BDTGesamtexportFreischalten([In, MarshalAs(UnmanagedType.BStr)] string schluessel);

        [PreserveSig, DispId(13)]
        bool IstProgrammlizenzGekuendigt();

        [PreserveSig, DispId(14)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object AktuellGueltigeLizenzschluessel([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);

        [PreserveSig, DispId(15)]
        bool LizenzschluesselEintragen([In, MarshalAs(UnmanagedType.BStr)] string schluesselart, [In, MarshalAs(UnmanagedType.BStr)] string lizenzschluessel);

        /// <summary>
        /// From here the DispIds are written in hex: 0x10 is 16, continuing from 15 above.
        /// </summary>
        [PreserveSig, DispId(0x10)]
        bool IstLizenzschluesselGueltig([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);

        [PreserveSig, DispId(0x11)]
        bool IstLizenzGekuendigt([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);

        [PreserveSig, DispId(0x12)]
        bool IstLizenzschluesselartGueltig([In, MarshalAs(UnmanagedType.BStr)] string schluesselart);

        /// <summary>
        /// This HasType and IsNull pair sits at 0x10002 and 0x10003 here and on three other
        /// interfaces, but at 0x20002 and 0x20003 on IVeraxStatistik and IVornameGeschlecht, so
        /// these DispIds must not be copied between interfaces.
        /// </summary>
        [PreserveSig, DispId(0x10002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig, DispId(0x10003)]
        bool IsNull();
    }
}

namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(0x1000), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("DB63FF07-3229-4FA1-9A1A-78FA31AF248A")]
    public interface IVeraxManager {
        /// <summary>
        /// DispIds start at 2 on this interface, and each Fall check takes the case as its own
        /// interface pointer.
        /// </summary>
        [PreserveSig, DispId(2)]
        bool CheckVersicherungFromFall([In, MarshalAs(UnmanagedType.Interface)] DalraRo.Kassenbehandlungsfall kassenfall);

        [PreserveSig, DispId(3)]
        bool CheckBefreiungFromFall([In, MarshalAs(UnmanagedType.Interface)] DalraRo.Kassenbehandlungsfall kassenfall);

        /// <summary>
        /// Unlike the two checks above, this returns a short rather than a bool. COM interop passes
        /// vkGueltigBis as an OLE Automation DATE by default.
        /// </summary>
        [PreserveSig, DispId(4)]
        short CheckVersicherung([In, MarshalAs(UnmanagedType.BStr)] string ik, [In, MarshalAs(UnmanagedType.BStr)] string versnr, DateTime vkGueltigBis, [In, MarshalAs(UnmanagedType.Interface)] DalraRo.Patient Patient);

        [PreserveSig, DispId(0x10002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig, DispId(0x10003)]
        bool IsNull();
    }
}

namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Same dispatchable flag and dispinterface form as the others, with Clear at DispId 10 ahead
    /// of the block of object members starting at 0x10004.
    /// </summary>
    [ComImport, TypeLibType(4096), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("6c995692-1f4b-4d99-8383-5e2cd1989bac")]
    public interface IVeraxStatistik {
        [PreserveSig, DispId(10)]
        void Clear();

        /// <summary>
        /// CheckOut reports success as a bool, while CheckIn and UndoCheckOut return nothing.
        /// </summary>
        [PreserveSig, DispId(0x10004)]
        bool CheckOut();

        [PreserveSig, DispId(0x10005)]
        void CheckIn();

        [PreserveSig, DispId(0x10006)]
        bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [PreserveSig, DispId(0x10007)]
        bool IsRemoved();

        [PreserveSig, DispId(0x10008)]
        void UndoCheckOut();

        [PreserveSig, DispId(0x10009)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string RefAsString();

        [PreserveSig, DispId(0x1000a)]
        bool IsPersistent();

        [PreserveSig, DispId(0x1000b)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both arguments are Optional and marshaled as VARIANT, since UnmanagedType.Struct on an
        /// object parameter means VARIANT, so a caller may omit either.
        /// </summary>
        [PreserveSig, DispId(0x1000c)]
        void UpdateAllObservers([Optional, In, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In, MarshalAs(UnmanagedType.Struct)] object action);

        [PreserveSig, DispId(0x1000d)]
        void SaveChanges();

        [PreserveSig, DispId(0x20002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig, DispId(0x20003)]
        bool IsNull();
    }
}

namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(0x1000), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("B1D72D81-F0B5-43B8-8C50-8A58F9C5CE32")]
    public interface IVerordneteLangrezepte {
        /// <summary>
        /// The selection comes back as a TMScript.PropertyVector interface pointer, a type from
        /// another namespace.
        /// </summary>
        [PreserveSig, DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.PropertyVector Auswahl();

        /// <summary>
        /// The return attribute written before PreserveSig makes no difference; attribute order is
        /// not significant.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [PreserveSig, DispId(4)]
        TMScript.PropertyVector AuswahlMax(int anzahl);

        [PreserveSig, DispId(6)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Dosis(int index);

        [PreserveSig, DispId(7)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name(int index);

        /// <summary>
        /// Takes two ints and returns a DateTime, which COM interop converts from an OLE Automation
        /// DATE.
        /// </summary>
        [PreserveSig, DispId(8)]
        DateTime get_VerordnungsZeitpunkt(int index, int zeitpunktIndex);

        [PreserveSig, DispId(9)]
        int get_CountOfVerordnungszeitpunkte(int index);

        [PreserveSig, DispId(0x10002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig, DispId(0x10003)]
        bool IsNull();
    }
}

namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Uses DispIds 3 to 9 like IVerordneteLangrezepte, but both selection methods take an extra
    /// optional praxisarzt pointer, so the two interfaces are not interchangeable.
    /// </summary>
    [ComImport, Guid("77222a12-3beb-11d2-95ff-00400564c3ec"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(0x1000)]
    public interface IVerordneteMedikamente {
        [PreserveSig, DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TMScript.PropertyVector Auswahl([Optional, In, MarshalAs(UnmanagedType.Interface)] praxisarzt docOfAlternatives);

        /// <summary>
        /// anzahl is a 32-bit int and docOfAlternatives may be omitted.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [PreserveSig, DispId(4)]
        TMScript.PropertyVector AuswahlMax(int anzahl, [Optional, In, MarshalAs(UnmanagedType.Interface)] praxisarzt docOfAlternatives);

        [PreserveSig, DispId(6)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Dosis(int index);

        [PreserveSig, DispId(7)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name(int index);

        [PreserveSig, DispId(8)]
        DateTime get_VerordnungsZeitpunkt(int index, int zeitpunktIndex);

        [PreserveSig, DispId(9)]
        int get_CountOfVerordnungszeitpunkte(int index);

        [PreserveSig, DispId(0x10002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig, DispId(0x10003)]
        bool IsNull();
    }
}

namespace DalraRo
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Has the same object members and DispIds from 0x10004 to 0x20003 as IVeraxStatistik, without
    /// its Clear method.
    /// </summary>
    [ComImport, Guid("28CC5AE3-1DAC-11D3-9707-00400564C3EC"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(0x1000)]
    public interface IVornameGeschlecht {
        [PreserveSig, DispId(0x10004)]
        bool CheckOut();

        [PreserveSig, DispId(0x10005)]
        void CheckIn();

        [PreserveSig, DispId(0x10006)]
        bool IsSame([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        [PreserveSig, DispId(0x10007)]
        bool IsRemoved();

        [PreserveSig, DispId(0x10008)]
        void UndoCheckOut();

        [return: MarshalAs(UnmanagedType.BStr)]
        [PreserveSig, DispId(0x10009)]
        string RefAsString();

        [PreserveSig, DispId(0x1000a)]
        bool IsPersistent();

        [PreserveSig, DispId(0x1000b)]
        bool HasDBType([In, MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// As on IVeraxStatistik, both arguments are optional VARIANTs.
        /// </summary>
        [PreserveSig, DispId(0x1000c)]
        void UpdateAllObservers([Optional, In, MarshalAs(UnmanagedType.Struct)] object observer, [Optional, In, MarshalAs(UnmanagedType.Struct)] object action);

        [PreserveSig, DispId(0x1000d)]
        void SaveChanges();

        /// <summary>
        /// HasType and IsNull take the 0x20002 and 0x20003 DispIds here, matching IVeraxStatistik.
        /// </summary>
        [PreserveSig, DispId(0x20002)]
        bool HasType([In, MarshalAs(UnmanagedType.BStr)] string Typename);

        [PreserveSig, DispId(0x20003)]
        bool IsNull();
    }
}
