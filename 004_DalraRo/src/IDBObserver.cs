/*
 * Declares the IDispatch interface of an observer that is pointed at one item with Watch and
 * released with Unwatch. A second pair of calls adds and removes a list-store watch.
 */
namespace DalraRo
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("E81602A5-9380-47A5-95E5-BEC0E4CFA0EE"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDBObserver
    {
        /// <summary>
        /// watchItem is passed as IDispatch, so any dispatch-capable object can be handed over. The
        /// server matches DispIds 2 to 5, not the names.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Watch([MarshalAs(UnmanagedType.IDispatch)] object watchItem);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Unwatch();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        void addListStoreWatch();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        void removeListStoreWatch();
    }
}
