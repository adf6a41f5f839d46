namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface BlazeRouter._BlazeRouterRouterEvents
    /// 
    /// UUID: DD7B1402-7A37-11D2-B1B5-000000000000
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("DD7B1402-7A37-11D2-B1B5-000000000000")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _BlazeRouterRouterEvents {
        
        /// <summary>
        /// DISPID: 30700
        /// </summary>
        /// <param name="Pass">[In, MarshalAs(UnmanagedType.Interface)] StrategyPass* Pass</param>
        [DispId(30700)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void PassComplete([In()] [MarshalAs(UnmanagedType.Interface)] StrategyPass Pass);
        
        /// <summary>
        /// DISPID: 30701
        /// </summary>
        [DispId(30701)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void RouteComplete();
        
        /// <summary>
        /// DISPID: 30702
        /// </summary>
        /// <param name="Pass">[In, MarshalAs(UnmanagedType.Interface)] StrategyPass* Pass</param>
        [DispId(30702)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void PassStart([In()] [MarshalAs(UnmanagedType.Interface)] StrategyPass Pass);
        
        /// <summary>
        /// DISPID: 30703
        /// </summary>
        [DispId(30703)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void Pause();
        
        /// <summary>
        /// DISPID: 30704
        /// </summary>
        [DispId(30704)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void Resume();
    }
}
