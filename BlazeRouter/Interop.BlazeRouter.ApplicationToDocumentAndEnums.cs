/*
 * Gives managed code a typed view of a COM automation server. The ComImport classes hold no
 * managed state: the runtime forwards each extern member to the server, and late-bound calls reach
 * it through the member's DispId. The dual interfaces fix which members each class answers. An
 * event provider turns .NET handler subscriptions on the document events into COM connection-point
 * advisories. It shares one connection point across all four events, opens it on the first add and
 * releases it when the last handler is removed. The enums supply the codes these members and
 * events take and return.
 */
namespace BlazeRouter
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    using System.Threading;

    /// <summary>
    /// Creatable COM class for the application. ComSourceInterfaces names the outgoing event
    /// interface as a null-separated list ended by a double null, which is how the four public
    /// events can be hooked with +=. Quit and OpenDocument are each both a method and an event
    /// here. The methods are therefore implemented explicitly and are reached through an
    /// IBlazeRouterApplication reference.
    /// </summary>
    [Guid("DD7B1201-7A37-11D2-B1B5-000000000000")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("BlazeRouter._BlazeRouterAppEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class ApplicationClass : IBlazeRouterApplication, Application, _BlazeRouterAppEvents_Event
    {
        /// <summary>
        /// Explicit, so that the public name OpenDocument stays with the event. The DispId and
        /// marshaling must match IBlazeRouterApplication.OpenDocument, which this implements. The
        /// returned interface pointer arrives wrapped as a Document.
        /// </summary>
        [DispId(10500)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern Document IBlazeRouterApplication.OpenDocument([In][MarshalAs(UnmanagedType.BStr)] string filename);
        /// <summary>
        /// Also explicit because of the Quit event. A failure the server reports comes back as an
        /// exception, since the signature is not PreserveSig.
        /// </summary>
        [DispId(10501)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IBlazeRouterApplication.Quit();
        /// <summary>
        /// Both names cross to the server as BSTRs. No managed check is made on either argument.
        /// </summary>
        [DispId(10502)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RunMacro([In][MarshalAs(UnmanagedType.BStr)] string filename, [In][MarshalAs(UnmanagedType.BStr)] string macroname);
        /// <summary>
        /// Marked hidden in the type library yet public on this class. The integer result is
        /// computed entirely by the server.
        /// </summary>
        [DispId(10512)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int StrNumCmp([In][MarshalAs(UnmanagedType.BStr)] string str1, [In][MarshalAs(UnmanagedType.BStr)] string str2);
        [DispId(10503)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Document OpenTempDocument([In][MarshalAs(UnmanagedType.BStr)] string filename);
        /// <summary>
        /// SpecialName marks this as the getter of an indexed COM property. C# cannot declare such
        /// a property, so it is exposed as a method taking the index, and the BSTR result becomes a
        /// managed string.
        /// </summary>
        [SpecialName]
        [DispId(10504)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MRU_EntryDisp([In] int idx);
        /// <summary>
        /// Has a separate dispatch id from get_MRU_EntryDisp, so the server treats the two as
        /// distinct properties even though both take the same int index.
        /// </summary>
        [DispId(10506)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MRU_Entry([In] int idx);
        [DispId(10505)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Execute([In][MarshalAs(UnmanagedType.BStr)] string filename, [In][MarshalAs(UnmanagedType.BStr)] string arg);
        /// <summary>
        /// The argument is marshaled as a VARIANT (UnmanagedType.Struct), so any boxed value the
        /// variant marshaler can convert may be passed.
        /// </summary>
        [DispId(10507)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnDisableWelcomeScreen([In][MarshalAs(UnmanagedType.Struct)] object value);
        /// <summary>
        /// Same signature as OpenDocument but its own dispatch id, so the server receives it as a
        /// different call.
        /// </summary>
        [DispId(10508)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Document OpenDocumentNoLock([In][MarshalAs(UnmanagedType.BStr)] string filename);
        /// <summary>
        /// Read-only property declared by the Application interface. It carries no DispId attribute
        /// on this class.
        /// </summary>
        public virtual extern Document ActiveDocument { get; }
        /// <summary>
        /// Each event is tied to the outgoing interface named in ComSourceInterfaces. Adding a
        /// handler subscribes with the server; removing it ends that subscription.
        /// </summary>
        public virtual extern event _BlazeRouterAppEvents_QuitEventHandler Quit;
        public virtual extern event _BlazeRouterAppEvents_OpenDocumentEventHandler OpenDocument;
        public virtual extern event _BlazeRouterAppEvents_StandardDialogEventHandler StandardDialog;
        public virtual extern event _BlazeRouterAppEvents_ProgressChangeEventHandler ProgressChange;
    }

    /// <summary>
    /// Creatable COM class that is hidden in the type library. SetCheckingBox is its only method,
    /// and its three events come from _BlazeRouterCheckerEvents.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("BlazeRouter._BlazeRouterCheckerEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FCanCreate)]
    [Guid("E3A0E5F9-E5E1-43DD-901D-B441773BAD46")]
    [ComImport]
    public class CheckerClass : IBlazeRouterChecker, Checker, _BlazeRouterCheckerEvents_Event
    {
        /// <summary>
        /// The four edges are passed by value in left, top, right, bottom order. No managed check
        /// is made that left is below right or that top is below bottom.
        /// </summary>
        [DispId(46014)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetCheckingBox([In] int left, [In] int top, [In] int right, [In] int bottom);
        /// <summary>
        /// CheckingComplete carries no arguments, while PassStarted and PassComplete each carry an
        /// int pass number, matching the delegate types they use.
        /// </summary>
        public virtual extern event _BlazeRouterCheckerEvents_CheckingCompleteEventHandler CheckingComplete;
        public virtual extern event _BlazeRouterCheckerEvents_PassStartedEventHandler PassStarted;
        public virtual extern event _BlazeRouterCheckerEvents_PassCompleteEventHandler PassComplete;
    }

    /// <summary>
    /// Creatable wrapper whose one member is the Y position getter declared by
    /// IBlazeRouterComponent.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("DD7B1305-7A37-11D2-B1B5-000000000000")]
    public class ComponentClass : IBlazeRouterComponent, Component
    {
        /// <summary>
        /// SpecialName marks a property getter that takes an argument. When the BlazeUnitType
        /// argument is omitted, blazeUnitCurrent (0) is sent.
        /// </summary>
        [DispId(14010)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern double get_PositionY([In] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
    }

    /// <summary>
    /// Creatable COM class for a document. Save is both a method and an event here, so the method
    /// is implemented explicitly and the public Save member is the event. The indexer is explicit
    /// too, so preference values are read and written through a Document reference.
    /// </summary>
    [Guid("DD7B1303-7A37-11D2-B1B5-000000000000")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    [ComSourceInterfaces("BlazeRouter._BlazeRouterDocEvents\0\0")]
    [DefaultMember("Name")]
    public class DocumentClass : IBlazeRouterDocument, Document, _BlazeRouterDocEvents_Event
    {
        /// <summary>
        /// All three parameters are optional. Omitting Type sends blazeObjectTypeAll (9999) and
        /// omitting bSelected sends false. The result is marshaled from an interface pointer into
        /// an objects wrapper.
        /// </summary>
        [DispId(11501)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern objects GetObjects([In] BlazeObjectType Type = BlazeObjectType.blazeObjectTypeAll, [In][MarshalAs(UnmanagedType.BStr)] string value = "", [In] bool bSelected = false);
        [DispId(11500)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Activate();
        /// <summary>
        /// Unlike GetObjects, the boolean here defaults to true. A call with no arguments therefore
        /// sends blazeObjectTypeAll with bSelect true.
        /// </summary>
        [DispId(11502)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SelectObjects([In] BlazeObjectType Type = BlazeObjectType.blazeObjectTypeAll, [In][MarshalAs(UnmanagedType.BStr)] string value = "", [In] bool bSelect = true);
        /// <summary>
        /// Explicit because Save is also the name of a document event; call it through
        /// IBlazeRouterDocument.
        /// </summary>
        [DispId(11503)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IBlazeRouterDocument.Save();
        /// <summary>
        /// Each save variant has its own dispatch id. Changing any DispId here would make
        /// late-bound callers invoke a different server routine.
        /// </summary>
        [DispId(11551)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveAs([In][MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(11552)]
        public virtual extern void SaveTemp();
        [DispId(11553)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveAsTemp([In][MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Takes no arguments and returns nothing. A failure reported by the server surfaces as an
        /// exception.
        /// </summary>
        [DispId(11556)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Unroute();
        /// <summary>
        /// The report name crosses to the server as a BSTR.
        /// </summary>
        [DispId(11557)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TestabilityReport([In][MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(11558)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveNoLock();
        [DispId(11559)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveAsNoLock([In][MarshalAs(UnmanagedType.BStr)] string Name);
        public virtual extern BlazeUnitType Unit { get; }
        /// <summary>
        /// Explicit implementation of the Document indexer, which that interface renames
        /// Preference. Values go in and come out as untyped objects.
        /// </summary>
        extern object Document.this[string name] { get; set; }
        /// <summary>
        /// Document events from the outgoing interface named in ComSourceInterfaces. Save here is
        /// the event, not the method.
        /// </summary>
        public virtual extern event _BlazeRouterDocEvents_SelectionChangeEventHandler SelectionChange;
        public virtual extern event _BlazeRouterDocEvents_SaveEventHandler Save;
        public virtual extern event _BlazeRouterDocEvents_RoutingLimitEventHandler RoutingLimit;
        public virtual extern event _BlazeRouterDocEvents_SecurityLimitEventHandler SecurityLimit;
    }

    /// <summary>
    /// Dual interface: each member can be called through the vtable or late-bound through
    /// IDispatch. For vtable calls, declaration order fixes each method's slot, so members must
    /// keep their order. For late binding, each DispId must match the server.
    /// </summary>
    [Guid("DD7B1202-7A37-11D2-B1B5-000000000000")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IBlazeRouterApplication
    {
        [DispId(10500)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Document OpenDocument([In][MarshalAs(UnmanagedType.BStr)] string filename);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10501)]
        void Quit();
        [DispId(10502)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RunMacro([In][MarshalAs(UnmanagedType.BStr)] string filename, [In][MarshalAs(UnmanagedType.BStr)] string macroname);
        [DispId(10512)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        int StrNumCmp([In][MarshalAs(UnmanagedType.BStr)] string str1, [In][MarshalAs(UnmanagedType.BStr)] string str2);
        [DispId(10503)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Document OpenTempDocument([In][MarshalAs(UnmanagedType.BStr)] string filename);
        /// <summary>
        /// Hidden in the type library (FHidden) but still callable. The index is an int passed by
        /// value, and the BSTR result becomes a string.
        /// </summary>
        [SpecialName]
        [DispId(10504)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string get_MRU_EntryDisp([In] int idx);
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(10506)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_MRU_Entry([In] int idx);
        [DispId(10505)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Execute([In][MarshalAs(UnmanagedType.BStr)] string filename, [In][MarshalAs(UnmanagedType.BStr)] string arg);
        /// <summary>
        /// The value is marshaled as a VARIANT, so a boxed bool, int or string all cross as
        /// variants of their own type.
        /// </summary>
        [DispId(10507)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDisableWelcomeScreen([In][MarshalAs(UnmanagedType.Struct)] object value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10508)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Document OpenDocumentNoLock([In][MarshalAs(UnmanagedType.BStr)] string filename);
    }

    /// <summary>
    /// Hidden dual interface with a single method; CheckerClass implements it.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    [Guid("2EDB3D64-EBF0-4854-B31F-C29EAFE4D3B0")]
    [ComImport]
    public interface IBlazeRouterChecker
    {
        [DispId(46014)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetCheckingBox([In] int left, [In] int top, [In] int right, [In] int bottom);
    }

    /// <summary>
    /// Dual interface with the component's Y position getter, implemented by ComponentClass.
    /// </summary>
    [Guid("DD7B1205-7A37-11D2-B1B5-000000000000")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IBlazeRouterComponent
    {
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(14010)]
        double get_PositionY([In] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
    }

    internal sealed partial class _BlazeRouterDocEvents_EventProvider : _BlazeRouterDocEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor. Init asks it for the connection point each time the
        /// provider goes from no subscriptions to one.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per added handler, across all four events. It is null until the
        /// first add and is set back to null when the last helper is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Shared by all four events. A null value means no subscription is active, which the add
        /// accessors use as the cue to call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Each add creates a fresh sink helper, advises it and records its cookie. Adding the same
        /// delegate twice therefore produces two helpers and two registrations with the server.
        /// </summary>
        public event _BlazeRouterDocEvents_SecurityLimitEventHandler SecurityLimit
        {
            add
            {
                // Every add and remove accessor locks this same instance. That keeps the helper
                // list, the connection point and the lazy Init from being changed by two threads
                // at once.
                Monitor.Enter((object) this);
                try
                {
                    // Lazy start: the connection point and helper list are created only when the
                    // first handler of any event is added.
                    if (this.m_ConnectionPoint == null)
                        this.Init();
                    _BlazeRouterDocEvents_SinkHelper RouterDocEventsSinkHelper = new _BlazeRouterDocEvents_SinkHelper();
                    int pdwCookie = 0;
                    // Advise registers the helper with the server and returns a cookie, which is
                    // stored so remove can pass it to Unadvise. If Advise throws, the helper is
                    // never added to the list.
                    this.m_ConnectionPoint.Advise((object) RouterDocEventsSinkHelper, out pdwCookie);
                    RouterDocEventsSinkHelper.m_dwCookie = pdwCookie;
                    // Only this event's delegate field is set and the other delegate fields stay
                    // null. The remove loops rely on this to skip helpers that belong to other
                    // events.
                    RouterDocEventsSinkHelper.m_SecurityLimitDelegate = value;
                    this.m_aEventSinkHelpers.Add((object) RouterDocEventsSinkHelper);
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
            remove
            {
                Monitor.Enter((object) this);
                try
                {
                    // A null list counts as zero, so the remove does nothing. The count is taken
                    // before RemoveAt and is used below to detect that the last helper was
                    // removed.
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 >= count)
                        return;
                    // Linear scan for the first helper whose SecurityLimit delegate equals value;
                    // if none matches, the method returns and nothing is unadvised. Example: with
                    // [Save=A, SecurityLimit=B], removing B skips index 0 because its
                    // SecurityLimit field is null, then matches at index 1.
                    while (((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_SecurityLimitDelegate == null || !((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_SecurityLimitDelegate.Equals((object) value))
                    {
                        ++index;
                        if (index >= count)
                            return;
                    }
                    _BlazeRouterDocEvents_SinkHelper sinkHelper = (_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    this.m_aEventSinkHelpers.RemoveAt(index);
                    // The helper leaves the list before Unadvise. If Unadvise throws, the helper
                    // is already gone from the list while the server may still hold its
                    // registration.
                    this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    // Because count was measured before the removal, count <= 1 means the list is
                    // now empty. The connection point is released and both fields are reset, so
                    // the next add on any event runs Init again. With count 2 the connection point
                    // stays open for the remaining helper.
                    if (count <= 1)
                    {
                        Marshal.ReleaseComObject((object) this.m_ConnectionPoint);
                        this.m_ConnectionPoint = (UCOMIConnectionPoint) null;
                        this.m_aEventSinkHelpers = (ArrayList) null;
                    }
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
        }

        /// <summary>
        /// Same pattern as SecurityLimit, but this event stores and matches m_RoutingLimitDelegate.
        /// </summary>
        public event _BlazeRouterDocEvents_RoutingLimitEventHandler RoutingLimit
        {
            add
            {
                Monitor.Enter((object) this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                        this.Init();
                    _BlazeRouterDocEvents_SinkHelper RouterDocEventsSinkHelper = new _BlazeRouterDocEvents_SinkHelper();
                    int pdwCookie = 0;
                    this.m_ConnectionPoint.Advise((object) RouterDocEventsSinkHelper, out pdwCookie);
                    RouterDocEventsSinkHelper.m_dwCookie = pdwCookie;
                    RouterDocEventsSinkHelper.m_RoutingLimitDelegate = value;
                    this.m_aEventSinkHelpers.Add((object) RouterDocEventsSinkHelper);
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
            remove
            {
                Monitor.Enter((object) this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 >= count)
                        return;
                    // Helpers added for the other three events have a null RoutingLimit delegate,
                    // so the loop passes over them.
                    while (((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_RoutingLimitDelegate == null || !((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_RoutingLimitDelegate.Equals((object) value))
                    {
                        ++index;
                        if (index >= count)
                            return;
                    }
                    _BlazeRouterDocEvents_SinkHelper sinkHelper = (_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    this.m_aEventSinkHelpers.RemoveAt(index);
                    this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    if (count <= 1)
                    {
                        Marshal.ReleaseComObject((object) this.m_ConnectionPoint);
                        this.m_ConnectionPoint = (UCOMIConnectionPoint) null;
                        this.m_aEventSinkHelpers = (ArrayList) null;
                    }
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
        }

        /// <summary>
        /// Same add/remove pattern, using m_SaveDelegate. It shares the list and connection point
        /// with the other document events.
        /// </summary>
        public event _BlazeRouterDocEvents_SaveEventHandler Save
        {
            add
            {
                Monitor.Enter((object) this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                        this.Init();
                    _BlazeRouterDocEvents_SinkHelper RouterDocEventsSinkHelper = new _BlazeRouterDocEvents_SinkHelper();
                    int pdwCookie = 0;
                    this.m_ConnectionPoint.Advise((object) RouterDocEventsSinkHelper, out pdwCookie);
                    RouterDocEventsSinkHelper.m_dwCookie = pdwCookie;
                    RouterDocEventsSinkHelper.m_SaveDelegate = value;
                    this.m_aEventSinkHelpers.Add((object) RouterDocEventsSinkHelper);
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
            remove
            {
                Monitor.Enter((object) this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 >= count)
                        return;
                    // Only the first matching helper is removed, so a delegate added twice needs
                    // two removes before both registrations end.
                    while (((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_SaveDelegate == null || !((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_SaveDelegate.Equals((object) value))
                    {
                        ++index;
                        if (index >= count)
                            return;
                    }
                    _BlazeRouterDocEvents_SinkHelper sinkHelper = (_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    this.m_aEventSinkHelpers.RemoveAt(index);
                    this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    if (count <= 1)
                    {
                        Marshal.ReleaseComObject((object) this.m_ConnectionPoint);
                        this.m_ConnectionPoint = (UCOMIConnectionPoint) null;
                        this.m_aEventSinkHelpers = (ArrayList) null;
                    }
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
        }

        /// <summary>
        /// Same add/remove pattern, using m_SelectionChangeDelegate.
        /// </summary>
        public event _BlazeRouterDocEvents_SelectionChangeEventHandler SelectionChange
        {
            add
            {
                Monitor.Enter((object) this);
                try
                {
                    if (this.m_ConnectionPoint == null)
                        this.Init();
                    _BlazeRouterDocEvents_SinkHelper RouterDocEventsSinkHelper = new _BlazeRouterDocEvents_SinkHelper();
                    int pdwCookie = 0;
                    this.m_ConnectionPoint.Advise((object) RouterDocEventsSinkHelper, out pdwCookie);
                    RouterDocEventsSinkHelper.m_dwCookie = pdwCookie;
                    RouterDocEventsSinkHelper.m_SelectionChangeDelegate = value;
                    this.m_aEventSinkHelpers.Add((object) RouterDocEventsSinkHelper);
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
            remove
            {
                Monitor.Enter((object) this);
                try
                {
                    int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 >= count)
                        return;
                    while (((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_SelectionChangeDelegate == null || !((_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index]).m_SelectionChangeDelegate.Equals((object) value))
                    {
                        ++index;
                        if (index >= count)
                            return;
                    }
                    _BlazeRouterDocEvents_SinkHelper sinkHelper = (_BlazeRouterDocEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    this.m_aEventSinkHelpers.RemoveAt(index);
                    this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    // This releases the connection point even if the removed helper was the last
                    // one for any event, not just this one.
                    if (count <= 1)
                    {
                        Marshal.ReleaseComObject((object) this.m_ConnectionPoint);
                        this.m_ConnectionPoint = (UCOMIConnectionPoint) null;
                        this.m_aEventSinkHelpers = (ArrayList) null;
                    }
                }
                finally
                {
                    Monitor.Exit((object) this);
                }
            }
        }

        /// <summary>
        /// Looks up the connection point for the interface id built from the 16-byte array and
        /// starts an empty helper list. It is called only with the lock held and only while
        /// m_ConnectionPoint is null.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint ppCP = (UCOMIConnectionPoint) null;
            Guid guid = new Guid(new byte[16]
            {
        (byte) 1,
        (byte) 20,
        (byte) 123,
        (byte) 221,
        (byte) 55,
        (byte) 122,
        (byte) 210,
        (byte) 17,
        (byte) 177,
        (byte) 181,
        (byte) 0,
        (byte) 0,
        (byte) 0,
        (byte) 0,
        (byte) 0,
        (byte) 0
            });
            // The GUID is passed by ref as FindConnectionPoint requires, and the out result
            // becomes the shared connection point.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out ppCP);
            this.m_ConnectionPoint = (UCOMIConnectionPoint) ppCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Casting the runtime-callable wrapper queries it for IConnectionPointContainer, so the
        /// cast fails at construction if the COM object lacks that interface. No connection is made
        /// until the first add.
        /// </summary>
        public _BlazeRouterDocEvents_EventProvider(object RCW)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCW;
        }

        /// <summary>
        /// Runs the Finalize method found by reflection on this type, then suppresses finalization
        /// so the garbage collector does not run it a second time.
        /// </summary>
        public void Dispose()
        {
            this.GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke((object) this, (object[]) null);
            GC.SuppressFinalize((object) this);
        }
    }

    /// <summary>
    /// Consecutive completion codes 0 to 3, with 0 for unknown.
    /// </summary>
    public enum BlazeCheckerCompleteType
    {
        blazeCheckerCompleteUnknown = 0,
        blazeCheckerCompleteDone = 1,
        blazeCheckerCompleteUserStop = 2,
        blazeCheckerCompleteOLEStop = 3,
    }

    /// <summary>
    /// Hidden bit-mask enum in which every member is a single bit, so checks combine with bitwise
    /// OR, for example blazeCheckSpacing | blazeCheckKeepout = 1 | 16 = 17. It has no [Flags]
    /// attribute, so ToString on a combination prints the number instead of member names.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum BlazeChecking
    {
        blazeCheckSpacing = 1,
        blazeCheckNetToAll = 2,
        blazeCheckBoardOutline = 4,
        blazeCheckOffBoardText = 8,
        blazeCheckKeepout = 16, // 0x00000010
        blazeCheckSameNet = 32, // 0x00000020
        blazeCheckTraceWidth = 64, // 0x00000040
        blazeCheckFabrication = 256, // 0x00000100
        blazeCheckAcidTraps = 512, // 0x00000200
        blazeCheckSlivers = 1024, // 0x00000400
        blazeCheckDrilling = 2048, // 0x00000800
        blazeCheckFeaturesSizes = 4096, // 0x00001000
        blazeCheckViaAtSmd = 8192, // 0x00002000
        blazeCheckNudgeOutline = 16384, // 0x00004000
        blazeCheckHeight = 32768, // 0x00008000
        blazeCheckTestability = 1048576, // 0x00100000
        blazeCheckDiffpair = 2097152, // 0x00200000
        blazeCheckLength = 4194304, // 0x00400000
        blazeCheckConnectivity = 8388608, // 0x00800000
        blazeCheckPPCB = 536870912, // 0x20000000
        blazeCheckVisible = 1073741824, // 0x40000000
        /// <summary>
        /// The top bit is written as int.MinValue because the enum's underlying type is a signed
        /// int. It still combines by OR, but any mask containing it is negative.
        /// </summary>
        blazeCheckByWindow = -2147483648, // 0x80000000
    }

    /// <summary>
    /// The values are not contiguous (4 jumps to 9), so counting up from 0 passes through undefined
    /// values. blazeObjectTypeAll = 9999 is the default that GetObjects and SelectObjects send.
    /// </summary>
    public enum BlazeObjectType
    {
        blazeObjectTypeUnknown = 0,
        blazeObjectTypeComponent = 1,
        blazeObjectTypeNet = 2,
        blazeObjectTypePin = 3,
        blazeObjectTypeVia = 4,
        blazeObjectTypeNetClass = 9,
        blazeObjectTypeAll = 9999, // 0x0000270F
    }

    /// <summary>
    /// Consecutive completion codes 0 to 6, with 0 for unknown.
    /// </summary>
    public enum BlazeRouteCompleteType
    {
        blazeRouteCompleteUnknown = 0,
        blazeRouteCompleteStrategyDone = 1,
        blazeRouteCompleteStrategyPause = 2,
        blazeRouteCompleteUserPause = 3,
        blazeRouteCompleteOLEPause = 4,
        blazeRouteCompleteUserStop = 5,
        blazeRouteCompleteOLEStop = 6,
    }

    /// <summary>
    /// The type of the out Answer parameter of the StandardDialog callback and its delegate; 0 is
    /// blazeDefaultAnswer.
    /// </summary>
    public enum BlazeStandardAnswer
    {
        blazeDefaultAnswer = 0,
        blazeOK = 1,
        blazeCancel = 2,
        blazeYes = 3,
        blazeNo = 4,
        blazeRetry = 5,
        blazeAbort = 6,
        blazeIgnore = 7,
    }

    /// <summary>
    /// Consecutive levels 0 to 3, with 0 for unknown.
    /// </summary>
    public enum BlazeStrategyPassIntensity
    {
        blazeStrategyPassIntensityUnknown = 0,
        blazeStrategyPassIntensityLow = 1,
        blazeStrategyPassIntensityMedium = 2,
        blazeStrategyPassIntensityHigh = 3,
    }

    /// <summary>
    /// blazeStrategyPassTypeAll = 9999 stands apart from the consecutive codes 0 to 9, as
    /// blazeObjectTypeAll does in BlazeObjectType.
    /// </summary>
    public enum BlazeStrategyPassType
    {
        blazeStrategyPassTypeUnknown = 0,
        blazeStrategyPassTypeSplitPairs = 1,
        blazeStrategyPassTypeFanout = 2,
        blazeStrategyPassTypePatterns = 3,
        blazeStrategyPassTypeRoute = 4,
        blazeStrategyPassTypeOptimize = 5,
        blazeStrategyPassTypeMiters = 6,
        blazeStrategyPassTypeTestPoints = 7,
        blazeStrategyPassTypeTune = 8,
        blazeStrategyPassTypeCenter = 9,
        blazeStrategyPassTypeAll = 9999, // 0x0000270F
    }

    /// <summary>
    /// Three values, 0 for none and 1 and 2 for the two layers.
    /// </summary>
    public enum BlazeTestPointType
    {
        blazeTestPointNone = 0,
        blazeTestPointTopLayer = 1,
        blazeTestPointBottomLayer = 2,
    }

    /// <summary>
    /// Every shown member that takes a BlazeUnitType parameter defaults it to blazeUnitCurrent (0).
    /// </summary>
    public enum BlazeUnitType
    {
        blazeUnitCurrent = 0,
        blazeUnitDatabase = 1,
        blazeUnitMils = 2,
        blazeUnitInch = 3,
        blazeUnitMetric = 4,
        blazeUnitMicron = 5,
    }
}
