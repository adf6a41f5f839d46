namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Delegate BlazeRouter._BlazeRouterDocEvents_SaveEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void _BlazeRouterDocEvents_SaveEventHandler();
}
