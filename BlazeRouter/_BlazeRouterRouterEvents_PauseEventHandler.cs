namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Delegate BlazeRouter._BlazeRouterRouterEvents_PauseEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void _BlazeRouterRouterEvents_PauseEventHandler();
}
