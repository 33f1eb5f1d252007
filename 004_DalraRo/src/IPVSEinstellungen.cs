/*
 * Declares a COM dispatch interface that .NET binds to an existing component by the GUID below
 * instead of implementing it. Every call goes through IDispatch and is matched by its DispId, not
 * by where the member sits in the declaration. The members check the object out and in, compare it
 * with another object, test its state and type names, notify observers and save changes. Each
 * member is a separate late-bound call, and the component decides what happens.
 */
namespace DalraRo {
    using System.Runtime.InteropServices;

    /// <summary>
    /// The flag value 4096 marks the interface as dispatchable, and interface type 2 makes it
    /// IDispatch-only, so no vtable layout is relied on and reordering members does not change
    /// which COM member is reached.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.GuidAttribute("4E05A986-509F-11D3-9740-00400564C3EC")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    public interface IPVSEinstellungen {
        
        /// <summary>
        /// Each DispId is the number passed to IDispatch::Invoke, so changing one sends the call to
        /// a different member of the component or makes it fail.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65540)]
        bool CheckOut();

        [System.Runtime.InteropServices.DispIdAttribute(65541)]
        void CheckIn();

        /// <summary>
        /// The argument is marshalled as a raw IDispatch pointer, so it must be a COM-visible
        /// object, and the @ only lets the keyword serve as a parameter name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65542)]
        bool IsSame(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
                    object @object);

        [System.Runtime.InteropServices.DispIdAttribute(65543)]
        bool IsRemoved();

        [System.Runtime.InteropServices.DispIdAttribute(65544)]
        void UndoCheckOut();

        /// <summary>
        /// The component returns a COM BSTR, which the marshaller converts into a managed string.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(65545)]
        string RefAsString();

        [System.Runtime.InteropServices.DispIdAttribute(65546)]
        bool IsPersistent();

        [System.Runtime.InteropServices.DispIdAttribute(65547)]
        bool HasDBType(
                       [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                       string DBTypename);
        
        /// <summary>
        /// Both arguments are optional and travel as VARIANTs, so when a C# caller leaves one out
        /// the compiler passes Type.Missing and it reaches the component as an absent argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65548)]
        void UpdateAllObservers(
                                [System.Runtime.InteropServices.OptionalAttribute()] 
                                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                                object observer, 
                                [System.Runtime.InteropServices.OptionalAttribute()] 
                                [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
                                object action);
        
        [System.Runtime.InteropServices.DispIdAttribute(65549)]
        void SaveChanges();
        
        /// <summary>
        /// HasType and IsNull keep their own numbers, 131074 and 131075, separate from HasDBType,
        /// and must keep them if members are added above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(131074)]
        bool HasType(
                     [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                     string Typename);
        
        [System.Runtime.InteropServices.DispIdAttribute(131075)]
        bool IsNull();
    }
}
