namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Delegate BlazeRouter._BlazeRouterRouterEvents_PassStartEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void _BlazeRouterRouterEvents_PassStartEventHandler([In()] [MarshalAs(UnmanagedType.Interface)] StrategyPass Pass);
}
