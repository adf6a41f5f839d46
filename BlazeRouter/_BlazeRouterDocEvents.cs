namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Interface BlazeRouter._BlazeRouterDocEvents
    /// 
    /// UUID: DD7B1401-7A37-11D2-B1B5-000000000000
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("DD7B1401-7A37-11D2-B1B5-000000000000")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _BlazeRouterDocEvents {
        
        /// <summary>
        /// DISPID: 11701
        /// </summary>
        [DispId(11701)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void SelectionChange();
        
        /// <summary>
        /// DISPID: 11700
        /// </summary>
        [DispId(11700)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void Save();
        
        /// <summary>
        /// DISPID: 11704
        /// </summary>
        /// <param name="Reached">[In] VARIANT_BOOL Reached</param>
        [DispId(11704)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void RoutingLimit([In()] bool Reached);
        
        /// <summary>
        /// DISPID: 11703
        /// </summary>
        /// <param name="Reached">[In] VARIANT_BOOL Reached</param>
        [DispId(11703)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [PreserveSig()]
        void SecurityLimit([In()] bool Reached);
    }
}
