/*
 * Declares managed wrappers for five creatable COM classes of the DalraRo type library. The Guid
 * attribute on each class is its CLSID, so `new` on one of them makes the runtime create the COM
 * object and return a runtime callable wrapper. No method has a managed body: each is an extern
 * InternalCall member that the runtime forwards to the COM object through the interfaces the class
 * lists. Strings cross as BSTR, object arguments as VARIANT, and returned objects as interface
 * pointers. SterbedatenClass, StringToFixpointMapClass and SummenblockClass share one group of
 * check-out, save and query members under identical dispatch ids, while StringListClass and
 * StringAuswahlClass have their own list and selection members.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// SterbedatenClass
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("23D5C355-2455-11D6-98A8-0050BAC81CEF")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class SterbedatenClass : ISterbedaten, Sterbedaten
    {
        
        /// <summary>
        /// CheckOut's result comes back as a plain bool that callers must test, because PreserveSig
        /// tells the runtime to hand back the native return value as declared instead of converting
        /// a failure HRESULT into an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65540)]
        [PreserveSig()]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65541)]
        [PreserveSig()]
        public virtual extern void CheckIn();

        /// <summary>
        /// The comparand is passed to COM as an IDispatch pointer; the @ prefix only lets the C#
        /// keyword object serve as the parameter name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65542)]
        [PreserveSig()]
        public virtual extern bool IsSame([In()] [MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65543)]
        [PreserveSig()]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65544)]
        [PreserveSig()]
        public virtual extern void UndoCheckOut();

        /// <summary>
        /// The marshaler copies the returned BSTR into a managed string and then frees the native
        /// BSTR, so the caller owns nothing native.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65546)]
        [PreserveSig()]
        public virtual extern bool IsPersistent();

        /// <summary>
        /// HasDBType belongs to the 65540 to 65549 group, while HasType and IsNull further down use
        /// 131074 and 131075; late-bound callers find members by these ids, so each must match the
        /// type library entry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65547)]
        [PreserveSig()]
        public virtual extern bool HasDBType([In()] [MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both arguments are marked Optional and marshaled as VARIANT, so either may be left out
        /// and any value or object may be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65548)]
        [PreserveSig()]
        public virtual extern void UpdateAllObservers([Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65549)]
        [PreserveSig()]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(131074)]
        [PreserveSig()]
        public virtual extern bool HasType([In()] [MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(131075)]
        [PreserveSig()]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// StringAuswahlClass
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("4E69BD58-2CF5-41E0-B953-B34D8EAE5BFB")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class StringAuswahlClass : IStringAuswahl, StringAuswahl
    {
        
        /// <summary>
        /// Auswahl and SetHelpItem use dispatch ids 15 and 16 here, while in StringListClass those
        /// ids belong to AuswahlMitTitel and AuswahlMaxMitTitel; ids are per type, so a member
        /// copied between classes needs the id from its own type library entry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        [PreserveSig()]
        public virtual extern bool Auswahl();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        [PreserveSig()]
        public virtual extern void SetHelpItem([In()] [MarshalAs(UnmanagedType.BStr)] string iHelpFileName, [In()] [MarshalAs(UnmanagedType.BStr)] string iCodedEntryPoint);
    }
    
    /// <summary>
    /// StringListClass
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("AC635692-BF31-11D1-B93C-00400560088A")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class StringListClass : IStringList, StringList
    {
        
        /// <summary>
        /// The separator goes in as a BSTR and the joined text comes back as a BSTR converted to a
        /// managed string; how elements are joined is decided by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string AsString([In()] [MarshalAs(UnmanagedType.BStr)] string separator);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [PreserveSig()]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.BStr)] string value);

        /// <summary>
        /// DispId 0 is the COM default member (DISPID_VALUE), so late-bound callers can index the
        /// list directly; SpecialName marks this method and set__Item as the getter and setter of
        /// one indexed property sharing that id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(0)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get__Item([In()] int index);

        /// <summary>
        /// The new element text arrives in p1 as a BSTR, and index is passed as a plain 32-bit
        /// integer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(0)]
        [PreserveSig()]
        public virtual extern void set__Item([In()] int index, [In()] [MarshalAs(UnmanagedType.BStr)] string p1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [PreserveSig()]
        public virtual extern void Clear();

        /// <summary>
        /// includeAttr and excludeAttr are Optional with no default value, so a C# caller that
        /// leaves them out passes 0 for each; the bool result must be checked because PreserveSig
        /// suppresses exceptions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [PreserveSig()]
        public virtual extern bool Directory([In()] [MarshalAs(UnmanagedType.BStr)] string fileSpec, [Optional()] [In()] int includeAttr, [Optional()] [In()] int excludeAttr);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        [PreserveSig()]
        public virtual extern void RemoveAt([In()] int index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        [PreserveSig()]
        public virtual extern void InsertAt([In()] int index, [In()] [MarshalAs(UnmanagedType.BStr)] string value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        [PreserveSig()]
        public virtual extern void Sort();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        [PreserveSig()]
        public virtual extern bool IsEmpty();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        [PreserveSig()]
        public virtual extern bool Contains([In()] [MarshalAs(UnmanagedType.BStr)] string value);

        /// <summary>
        /// The value is looked up by its BSTR text and the position comes back as an int; what is
        /// returned for a value not in the list is up to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11)]
        [PreserveSig()]
        public virtual extern int index([In()] [MarshalAs(UnmanagedType.BStr)] string value);

        /// <summary>
        /// The result is marshaled as an interface pointer and surfaces as a DalraRo.StringList
        /// reference, not as a StringListClass instance.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DalraRo.StringList Copy();

        /// <summary>
        /// preselect is a VARIANT, so it can carry any value, and loeschenErlaubt and
        /// buchstabensucheErlaubt are Optional bools without defaults, so omitting them passes
        /// false; in COM interop these bools cross as VARIANT_BOOL by default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(13)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DalraRo.StringList Auswahl([Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object preselect, [Optional()] [In()] bool loeschenErlaubt, [Optional()] [In()] bool buchstabensucheErlaubt);

        /// <summary>
        /// anzahl is a required int that comes first, and the other three parameters follow the
        /// same optional pattern as Auswahl, so AuswahlMax(3) passes false for both flags.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DalraRo.StringList AuswahlMax([In()] int anzahl, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object preselect, [Optional()] [In()] bool loeschenErlaubt, [Optional()] [In()] bool buchstabensucheErlaubt);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(15)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DalraRo.StringList AuswahlMitTitel([In()] [MarshalAs(UnmanagedType.BStr)] string titel, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object preselect, [Optional()] [In()] bool loeschenErlaubt, [Optional()] [In()] bool buchstabensucheErlaubt);

        /// <summary>
        /// Parameter order is anzahl, then titel, then the optional trio; the four Auswahl variants
        /// keep distinct ids 13 to 16 because each is a separate dispatch member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(16)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DalraRo.StringList AuswahlMaxMitTitel([In()] int anzahl, [In()] [MarshalAs(UnmanagedType.BStr)] string titel, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object preselect, [Optional()] [In()] bool loeschenErlaubt, [Optional()] [In()] bool buchstabensucheErlaubt);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(17)]
        [PreserveSig()]
        public virtual extern void SetHelpItem([In()] [MarshalAs(UnmanagedType.BStr)] string iHelpFileName, [In()] [MarshalAs(UnmanagedType.BStr)] string iCodedEntryPoint);

        /// <summary>
        /// In this class HasType and IsNull carry ids 65538 and 65539, not the 131074 and 131075
        /// used by the other classes, so the id follows the interface rather than the member name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65538)]
        [PreserveSig()]
        public virtual extern bool HasType([In()] [MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65539)]
        [PreserveSig()]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// StringToFixpointMapClass
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("AC067DB5-6433-11D3-9748-00400564C3EC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class StringToFixpointMapClass : IStringToFixpointMap, StringToFixpointMap
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        [PreserveSig()]
        public virtual extern void Clear();

        /// <summary>
        /// Returns the number of entries as an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [PreserveSig()]
        public virtual extern int entries();

        /// <summary>
        /// The value is a C# float, a 32-bit single, so only about seven significant digits survive
        /// the call: 1234567.89 is stored as 1234567.875, since floats near that size are spaced
        /// 0.125 apart.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [PreserveSig()]
        public virtual extern bool Insert([In()] [MarshalAs(UnmanagedType.BStr)] string key, [In()] float value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [PreserveSig()]
        public virtual extern void Remove([In()] [MarshalAs(UnmanagedType.BStr)] string key);

        /// <summary>
        /// keyOrIndex is marshaled as a VARIANT, so the caller may pass a string or an integer
        /// through the same parameter; the stored value comes back as a float.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(7)]
        [PreserveSig()]
        public virtual extern float get_value([In()] [MarshalAs(UnmanagedType.Struct)] object keyOrIndex);

        /// <summary>
        /// This is the put half of the DispId 7 property whose get half is get_value; the new value
        /// arrives in p1 as a float with the same single precision as Insert.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(7)]
        [PreserveSig()]
        public virtual extern void set_value([In()] [MarshalAs(UnmanagedType.Struct)] object keyOrIndex, [In()] float p1);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [PreserveSig()]
        public virtual extern bool Contains([In()] [MarshalAs(UnmanagedType.BStr)] string key);

        /// <summary>
        /// From here on the map carries the same check-out, save and query members, with the same
        /// dispatch ids, as SterbedatenClass.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65540)]
        [PreserveSig()]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65541)]
        [PreserveSig()]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65542)]
        [PreserveSig()]
        public virtual extern bool IsSame([In()] [MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65543)]
        [PreserveSig()]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65544)]
        [PreserveSig()]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65546)]
        [PreserveSig()]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65547)]
        [PreserveSig()]
        public virtual extern bool HasDBType([In()] [MarshalAs(UnmanagedType.BStr)] string DBTypename);

        /// <summary>
        /// Both arguments are optional VARIANTs, exactly as in the other classes that carry this
        /// member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65548)]
        [PreserveSig()]
        public virtual extern void UpdateAllObservers([Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65549)]
        [PreserveSig()]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(131074)]
        [PreserveSig()]
        public virtual extern bool HasType([In()] [MarshalAs(UnmanagedType.BStr)] string Typename);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(131075)]
        [PreserveSig()]
        public virtual extern bool IsNull();
    }
    
    /// <summary>
    /// SummenblockClass
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("DE74AEF7-0F1D-11D2-94C7-0040055DBCBC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class SummenblockClass : ISummenblock, Summenblock
    {
        
        /// <summary>
        /// Each of the four totals comes back as a TMScript.TMMoney interface from another type
        /// library rather than as a number, so any arithmetic on it has to go through that type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney Gesamt();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney GesamtMitAbzug();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney HonorarMitAbzug();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TMScript.TMMoney Honorar();

        /// <summary>
        /// The block's lifecycle members repeat the 65540 to 65549 ids, so a late-bound caller can
        /// drive all three classes that carry them with the same ids.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65540)]
        [PreserveSig()]
        public virtual extern bool CheckOut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65541)]
        [PreserveSig()]
        public virtual extern void CheckIn();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65542)]
        [PreserveSig()]
        public virtual extern bool IsSame([In()] [MarshalAs(UnmanagedType.IDispatch)] object @object);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65543)]
        [PreserveSig()]
        public virtual extern bool IsRemoved();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65544)]
        [PreserveSig()]
        public virtual extern void UndoCheckOut();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [PreserveSig()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();

        /// <summary>
        /// IsPersistent's bool, like every bool result here, arrives directly because of
        /// PreserveSig, so a failing call does not raise an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65546)]
        [PreserveSig()]
        public virtual extern bool IsPersistent();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65547)]
        [PreserveSig()]
        public virtual extern bool HasDBType([In()] [MarshalAs(UnmanagedType.BStr)] string DBTypename);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65548)]
        [PreserveSig()]
        public virtual extern void UpdateAllObservers([Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object observer, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object action);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65549)]
        [PreserveSig()]
        public virtual extern void SaveChanges();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(131074)]
        [PreserveSig()]
        public virtual extern bool HasType([In()] [MarshalAs(UnmanagedType.BStr)] string Typename);

        /// <summary>
        /// IsNull closes the shared group at id 131075, paired with HasType at 131074 just above.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(131075)]
        [PreserveSig()]
        public virtual extern bool IsNull();
    }
}
