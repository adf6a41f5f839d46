namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Delegate BlazeRouter._BlazeRouterDocEvents_SecurityLimitEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void _BlazeRouterDocEvents_SecurityLimitEventHandler([In()] bool Reached);
}
