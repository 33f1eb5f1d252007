/*
 * Declares the dispatch interface through which changes are reported: one Update call carrying a
 * ChangeRecord as IDispatch. A delegate of the same shape is provided for handlers.
 */
namespace DalraRo
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComVisible(false) keeps this delegate out of COM. Its single parameter mirrors Update, so a
    /// handler receives the same ChangeRecord.
    /// </summary>
    [ComVisible(false)]
    public delegate void IDBObserverEvents_UpdateEventHandler([MarshalAs(UnmanagedType.IDispatch)] object ChangeRecord);

    [ComImport, Guid("3315E998-DBED-460C-9560-E3B54923D1BA"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDBObserverEvents
    {
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Update([MarshalAs(UnmanagedType.IDispatch)] object ChangeRecord);
    }
}
