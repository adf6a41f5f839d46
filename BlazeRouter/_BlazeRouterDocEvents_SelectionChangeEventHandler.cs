namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Delegate BlazeRouter._BlazeRouterDocEvents_SelectionChangeEventHandler
    /// </summary>
    [ComVisible(false)]
    public delegate void _BlazeRouterDocEvents_SelectionChangeEventHandler();
}
