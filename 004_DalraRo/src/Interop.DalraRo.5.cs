#pragma warning disable 1591

namespace DalraRo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    

    [System.CodeDom.Compiler.GeneratedCodeAttribute("TlbImp", "8.0.50727.5434")]
    [TypeLibType(((short)(2)))]
    [Guid("DA3A5931-197B-4EF7-8287-E0A17624527D")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EBM2000ErsetzungClass : IEBM2000Ersetzung, EBM2000Ersetzung {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
                                [MarshalAs(UnmanagedType.Struct), Optional] object observer, 
                                [MarshalAs(UnmanagedType.Struct), Optional] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("TlbImp", "8.0.50727.5434")]
    [TypeLibType(((short)(2)))]
    [Guid("3A0A9125-5033-4D2F-8BF4-578189EA1527")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EBM2000LeistungsbewertungClass : IEBM2000Leistungsbewertung, EBM2000Leistungsbewertung {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool IsPunktwert();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
                                [MarshalAs(UnmanagedType.Struct), Optional] object observer, 
                                [MarshalAs(UnmanagedType.Struct), Optional] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("TlbImp", "8.0.50727.5434")]
    [TypeLibType(((short)(2)))]
    [Guid("7F0EA625-9739-41F8-AD5A-A6023091B1CC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EBM2000PruefzeitClass : IEBM2000Pruefzeit, EBM2000Pruefzeit {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
                                [MarshalAs(UnmanagedType.Struct), Optional] object observer, 
                                [MarshalAs(UnmanagedType.Struct), Optional] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("TlbImp", "8.0.50727.5434")]
    [TypeLibType(((short)(2)))]
    [Guid("C23A6E56-593F-4398-8CC1-F098C59C0E74")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EBM2000RegelClass : IEBM2000Regel, EBM2000Regel {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void ClearErsetzungen();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern EBM2000Ersetzung InsertNewErsetzung();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void ClearAusschluesse();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern EBM2000Ausschluss InsertNewAusschluss();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
                                [MarshalAs(UnmanagedType.Struct), Optional] object observer, 
                                [MarshalAs(UnmanagedType.Struct), Optional] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("TlbImp", "8.0.50727.5434")]
    [TypeLibType(((short)(2)))]
    [Guid("81D8D64F-AA90-40DE-A8B3-F4DEFD1F848B")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class EBM2000ZeitbedarfClass : IEBM2000Zeitbedarf, EBM2000Zeitbedarf {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65540)]
        public virtual extern bool CheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65541)]
        public virtual extern void CheckIn();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65542)]
        public virtual extern bool IsSame([MarshalAs(UnmanagedType.IDispatch)] object @object);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65543)]
        public virtual extern bool IsRemoved();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65544)]
        public virtual extern void UndoCheckOut();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65545)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RefAsString();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65546)]
        public virtual extern bool IsPersistent();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65547)]
        public virtual extern bool HasDBType([MarshalAs(UnmanagedType.BStr)] string DBTypename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65548)]
        public virtual extern void UpdateAllObservers(
                                [MarshalAs(UnmanagedType.Struct), Optional] object observer, 
                                [MarshalAs(UnmanagedType.Struct), Optional] object action);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(65549)]
        public virtual extern void SaveChanges();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131074)]
        public virtual extern bool HasType([MarshalAs(UnmanagedType.BStr)] string Typename);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(131075)]
        public virtual extern bool IsNull();
    }
}
#pragma warning restore 1591
