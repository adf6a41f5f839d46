namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Delegate BlazeRouter._BlazeRouterDocEvents_RoutingLimitEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void _BlazeRouterDocEvents_RoutingLimitEventHandler([In()] bool Reached);
}
