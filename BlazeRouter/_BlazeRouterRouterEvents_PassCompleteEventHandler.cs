namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Delegate BlazeRouter._BlazeRouterRouterEvents_PassCompleteEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void _BlazeRouterRouterEvents_PassCompleteEventHandler([In()] [MarshalAs(UnmanagedType.Interface)] StrategyPass Pass);
}
