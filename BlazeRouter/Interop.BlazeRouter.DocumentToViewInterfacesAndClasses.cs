#pragma warning disable 1591

namespace BlazeRouter
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Declaration order fixes the vtable layout and each DispId must match the server.
    /// DocumentClass implements this interface with Save made explicit, because Save is also an
    /// event there.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B1203-7A37-11D2-B1B5-000000000000")]
    [TypeLibTypeAttribute(((short)(4160)))]
    [DefaultMemberAttribute("Name")]
    public interface IBlazeRouterDocument
    {
        
        /// <summary>
        /// Returns an objects wrapper marshaled from an interface pointer.
        /// </summary>
        [DispIdAttribute(11501)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        objects GetObjects([In()] BlazeObjectType Type = BlazeObjectType.blazeObjectTypeAll, [In()] [MarshalAs(UnmanagedType.BStr)] string value = "", [In()] bool bSelected = false);
        
        [DispIdAttribute(11500)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Activate();
        
        [DispIdAttribute(11502)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SelectObjects([In()] BlazeObjectType Type = BlazeObjectType.blazeObjectTypeAll, [In()] [MarshalAs(UnmanagedType.BStr)] string value = "", [In()] bool bSelect = true);
        
        [DispIdAttribute(11503)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Save();
        
        [DispIdAttribute(11551)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveAs([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispIdAttribute(11552)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveTemp();
        
        [DispIdAttribute(11553)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveAsTemp([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispIdAttribute(11556)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Unroute();
        
        [DispIdAttribute(11557)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void TestabilityReport([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispIdAttribute(11558)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveNoLock();
        
        [DispIdAttribute(11559)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SaveAsNoLock([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
    }
    
    /// <summary>
    /// Collection interface. It extends IEnumerable so foreach works, and redeclares GetEnumerator
    /// with new so the COM marshaling attributes apply.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B1204-7A37-11D2-B1B5-000000000000")]
    [TypeLibTypeAttribute(((short)(4160)))]
    public interface IBlazeRouterObjects : System.Collections.IEnumerable
    {
        
        /// <summary>
        /// The index is a VARIANT, so callers may pass any boxed value the variant marshaler
        /// accepts. The result is a BlazeObjectType.
        /// </summary>
        [DispIdAttribute(13004)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        BlazeObjectType get_ItemType([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Indexed property getter that takes an int position and a BlazeObjectType and returns an
        /// int.
        /// </summary>
        [DispIdAttribute(13005)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_Next([In()] int index, [In()] BlazeObjectType Type);
        
        /// <summary>
        /// DispId -4 is the standard COM id for a collection's enumerator, and TypeLibFunc 1 is
        /// FRestricted. The custom marshaler wraps the returned IEnumVARIANT as a managed
        /// IEnumerator.
        /// </summary>
        [TypeLibFuncAttribute(((short)(1)))]
        [DispIdAttribute(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The object crosses as an IDispatch pointer.
        /// </summary>
        [DispIdAttribute(13500)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Add([In()] [MarshalAs(UnmanagedType.IDispatch)] object pObject);
        
        /// <summary>
        /// The other collection is passed as an interface pointer.
        /// </summary>
        [DispIdAttribute(13501)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Merge([In()] [MarshalAs(UnmanagedType.Interface)] objects objects);
        
        /// <summary>
        /// The index crosses as a VARIANT, as in get_ItemType.
        /// </summary>
        [DispIdAttribute(13502)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        [DispIdAttribute(13503)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Reset();
        
        /// <summary>
        /// Omitting the argument sends true.
        /// </summary>
        [DispIdAttribute(13504)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Select([In()] bool bSelect = true);
        
        [DispIdAttribute(13505)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Sort();
    }
    
    /// <summary>
    /// Same getter shape as the component and via interfaces, under its own DispId 16005.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B1207-7A37-11D2-B1B5-000000000000")]
    [TypeLibTypeAttribute(((short)(4160)))]
    public interface IBlazeRouterPin
    {
        
        [DispIdAttribute(16005)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_PositionY([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
    }
    
    /// <summary>
    /// Five parameterless operations. A failure reported by the server surfaces as an exception.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B120E-7A37-11D2-B1B5-000000000000")]
    [TypeLibTypeAttribute(((short)(4160)))]
    [DefaultMemberAttribute("Name")]
    public interface IBlazeRouterRouter
    {
        
        [DispIdAttribute(30501)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Fanout();
        
        [DispIdAttribute(30502)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Route();
        
        /// <summary>
        /// Optimize has the lowest id (30500) but is declared third. Vtable calls follow
        /// declaration order and late-bound calls follow the id, so neither may be changed.
        /// </summary>
        [DispIdAttribute(30500)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Optimize();
        
        [DispIdAttribute(30503)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void LCTune();
        
        [DispIdAttribute(30504)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DFT_Audit();
    }
    
    /// <summary>
    /// Enumeration-only collection interface; GetEnumerator works as in IBlazeRouterObjects.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B120B-7A37-11D2-B1B5-000000000000")]
    [TypeLibTypeAttribute(((short)(4160)))]
    public interface IBlazeRouterStrategyPasses : System.Collections.IEnumerable
    {
        
        [TypeLibFuncAttribute(((short)(1)))]
        [DispIdAttribute(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    [ComImport()]
    [GuidAttribute("DD7B1208-7A37-11D2-B1B5-000000000000")]
    [TypeLibTypeAttribute(((short)(4160)))]
    public interface IBlazeRouterVia
    {
        
        /// <summary>
        /// Same getter shape as the pin and component interfaces, under DispId 17005.
        /// </summary>
        [DispIdAttribute(17005)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_PositionY([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
    }
    
    /// <summary>
    /// View geometry interface. A property's getter and setter share a DispId (for example 47003
    /// for TopLeftX), as COM property get and put do. The setters list Unit first, using Optional
    /// and DefaultParameterValue, because C# does not allow an optional parameter before the
    /// required coordinate.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B120F-7A37-11D2-B1B5-000000000000")]
    [TypeLibTypeAttribute(((short)(4160)))]
    public interface IBlazeRouterView
    {
        
        /// <summary>
        /// CenterX is an indexer renamed CenterX. C# element access needs at least one argument, so
        /// callers write view[unit] even though the unit has a default.
        /// </summary>
        [DispIdAttribute(47000)]
        [IndexerNameAttribute("CenterX")]
        double this[[In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent] { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Unlike CenterX, CenterY is exposed as a get_ method that takes the unit.
        /// </summary>
        [DispIdAttribute(47001)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_CenterY([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
        
        /// <summary>
        /// Plain read-only property, with no unit argument.
        /// </summary>
        [DispIdAttribute(47002)]
        double Zoom { [MethodImplAttribute(MethodImplOptions.InternalCall)] get; }
        
        [DispIdAttribute(47003)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_TopLeftX([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
        
        /// <summary>
        /// Paired with get_TopLeftX under the same DispId. The unit comes first and the coordinate
        /// second.
        /// </summary>
        [DispIdAttribute(47003)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_TopLeftX([Optional()] [DefaultParameterValue(BlazeUnitType.blazeUnitCurrent)] [In()] BlazeUnitType Unit, [In()] double x);
        
        [DispIdAttribute(47004)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_TopLeftY([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
        
        [DispIdAttribute(47004)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_TopLeftY([Optional()] [DefaultParameterValue(BlazeUnitType.blazeUnitCurrent)] [In()] BlazeUnitType Unit, [In()] double y);
        
        [DispIdAttribute(47005)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_BottomRightX([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
        
        [DispIdAttribute(47005)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_BottomRightX([Optional()] [DefaultParameterValue(BlazeUnitType.blazeUnitCurrent)] [In()] BlazeUnitType Unit, [In()] double x);
        
        [DispIdAttribute(47006)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_BottomRightY([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
        
        [DispIdAttribute(47006)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_BottomRightY([Optional()] [DefaultParameterValue(BlazeUnitType.blazeUnitCurrent)] [In()] BlazeUnitType Unit, [In()] double y);
        
        /// <summary>
        /// Both offsets are required; only the unit defaults.
        /// </summary>
        [DispIdAttribute(47007)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Pan([In()] double x, [In()] double y, [In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
        
        /// <summary>
        /// Zoom is required. Omitted centre coordinates send the default values written here, not
        /// zero.
        /// </summary>
        [DispIdAttribute(47008)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetScale([In()] double Zoom, [In()] double CenterX = -2.147483648E+09D, [In()] double CenterY = -2.147483648E+09D, [In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
        
        [DispIdAttribute(47009)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetExtentsToAll();
        
        [DispIdAttribute(47010)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetExtentsToBoard();
        
        [DispIdAttribute(47012)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetExtentsToSelection();
        
        /// <summary>
        /// SetExtents has DispId 47011 while SetExtentsToSelection, declared before it, has 47012.
        /// Calls bind by id, so the two must not be swapped.
        /// </summary>
        [DispIdAttribute(47011)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetExtents([In()] double tlx, [In()] double tly, [In()] double brx, [In()] double bry, [In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
    }
    
    /// <summary>
    /// Hidden enum (16 = FHidden) with consecutive values 0 to 8 plus 9999. BlazeObjectType uses
    /// the same numbers for 0 to 4 and for its All member.
    /// </summary>
    [TypeLibTypeAttribute(((short)(16)))]
    public enum PPcbObjectType
    {
        
        ppcbObjectTypeUnknown = 0,
        
        ppcbObjectTypeComponent = 1,
        
        ppcbObjectTypeNet = 2,
        
        ppcbObjectTypePin = 3,
        
        ppcbObjectTypeVia = 4,
        
        ppcbObjectTypeConnection = 5,
        
        ppcbObjectTypeRouteSegment = 6,
        
        ppcbObjectTypeJumper = 7,
        
        ppcbObjectTypePartType = 8,
        
        ppcbObjectTypeAll = 9999,
    }
    
    /// <summary>
    /// Same three values as BlazeTestPointType.
    /// </summary>
    [TypeLibTypeAttribute(((short)(16)))]
    public enum PPcbTestPointType
    {
        
        ppcbTestPointNone = 0,
        
        ppcbTestPointTopLayer = 1,
        
        ppcbTestPointBottomLayer = 2,
    }

    /// <summary>
    /// Values 0 to 4 match BlazeUnitType by number and by name ending. PPcbUnit has no counterpart
    /// to blazeUnitMicron (5).
    /// </summary>
    [TypeLibTypeAttribute(((short)(16)))]
    public enum PPcbUnit
    {
        
        ppcbUnitCurrent = 0,
        
        ppcbUnitDatabase = 1,
        
        ppcbUnitMils = 2,
        
        ppcbUnitInch = 3,
        
        ppcbUnitMetric = 4,
    }
    
    /// <summary>
    /// Creatable wrapper (2 = FCanCreate) exposing the pin's Y position getter.
    /// </summary>
    [ComImport()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("DD7B1307-7A37-11D2-B1B5-000000000000")]
    public class PinClass : IBlazeRouterPin, Pin
    {
        
        [DispIdAttribute(16005)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern double get_PositionY([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
    }
    
    /// <summary>
    /// Creatable router class. Its five methods use the same DispIds as IBlazeRouterRouter, and its
    /// five events come from _BlazeRouterRouterEvents, named in ComSourceInterfaces.
    /// </summary>
    [ComImport()]
    [DefaultMemberAttribute("Name")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("DD7B130E-7A37-11D2-B1B5-000000000000")]
    [ComSourceInterfacesAttribute("BlazeRouter._BlazeRouterRouterEvents\0\0")]
    public class RouterClass : IBlazeRouterRouter, Router, _BlazeRouterRouterEvents_Event
    {
        
        [DispIdAttribute(30501)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Fanout();
        
        [DispIdAttribute(30502)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Route();
        
        [DispIdAttribute(30500)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Optimize();
        
        [DispIdAttribute(30503)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void LCTune();
        
        [DispIdAttribute(30504)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void DFT_Audit();
        /// <summary>
        /// Router events hooked through the outgoing interface named above.
        /// </summary>
        public virtual extern event _BlazeRouterRouterEvents_PassCompleteEventHandler PassComplete;
        public virtual extern event _BlazeRouterRouterEvents_RouteCompleteEventHandler RouteComplete;
        public virtual extern event _BlazeRouterRouterEvents_PassStartEventHandler PassStart;
        public virtual extern event _BlazeRouterRouterEvents_PauseEventHandler Pause;
        public virtual extern event _BlazeRouterRouterEvents_ResumeEventHandler Resume;
    }
    
    /// <summary>
    /// Also lists IEnumerable directly, so foreach over the class uses the marshaled GetEnumerator
    /// below.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B130B-7A37-11D2-B1B5-000000000000")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(2)))]
    public class StrategyPassesClass : IBlazeRouterStrategyPasses, StrategyPasses, System.Collections.IEnumerable
    {
        
        [TypeLibFuncAttribute(((short)(1)))]
        [DispIdAttribute(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Creatable wrapper exposing the via's Y position getter.
    /// </summary>
    [ComImport()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(((short)(2)))]
    [GuidAttribute("DD7B1308-7A37-11D2-B1B5-000000000000")]
    public class ViaClass : IBlazeRouterVia, Via
    {
        
        [DispIdAttribute(17005)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern double get_PositionY([In()] BlazeUnitType Unit = BlazeUnitType.blazeUnitCurrent);
    }
    
    /// <summary>
    /// Dispatch-only outgoing interface. The server calls these methods on a subscriber's sink by
    /// DispId, so the ids, not the declaration order, identify each callback. PreserveSig keeps the
    /// signatures as written, with no HRESULT translation.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DD7B1400-7A37-11D2-B1B5-000000000000")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(((short)(4096)))]
    public interface _BlazeRouterAppEvents
    {
        
        [PreserveSig()]
        [DispIdAttribute(10701)]
        [MethodImplAttribute(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void Quit();
        
        [PreserveSig()]
        [DispIdAttribute(10700)]
        [MethodImplAttribute(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void OpenDocument([In()] [MarshalAs(UnmanagedType.Interface)] Document Doc);
        
        /// <summary>
        /// The out Answer parameter carries the subscriber's reply back to the server, so a C#
        /// handler must assign it before returning.
        /// </summary>
        [PreserveSig()]
        [DispIdAttribute(10750)]
        [MethodImplAttribute(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void StandardDialog([In()] [MarshalAs(UnmanagedType.BStr)] string Question, out BlazeStandardAnswer Answer);
        
        /// <summary>
        /// Progress arrives as an int.
        /// </summary>
        [PreserveSig()]
        [DispIdAttribute(10702)]
        [MethodImplAttribute(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void ProgressChange([In()] int Percent);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegates out of COM. Each signature mirrors its callback,
    /// including the out Answer of StandardDialog.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _BlazeRouterAppEvents_OpenDocumentEventHandler([In()] [MarshalAs(UnmanagedType.Interface)] Document Doc);
    
    [ComVisibleAttribute(false)]
    public delegate void _BlazeRouterAppEvents_ProgressChangeEventHandler([In()] int Percent);
    
    [ComVisibleAttribute(false)]
    public delegate void _BlazeRouterAppEvents_QuitEventHandler();
    
    [ComVisibleAttribute(false)]
    public delegate void _BlazeRouterAppEvents_StandardDialogEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string Question, out BlazeStandardAnswer Answer);
    
    /// <summary>
    /// Hidden dispatch-only interface (4112 = FDispatchable | FHidden) for checker callbacks. Its
    /// three callbacks use DispIds 46700 to 46702.
    /// </summary>
    [ComImport()]
    [GuidAttribute("489E2BF7-589C-44FE-B06B-D2AE23AB5A58")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(((short)(4112)))]
    public interface _BlazeRouterCheckerEvents
    {
        
        [PreserveSig()]
        [DispIdAttribute(46700)]
        [MethodImplAttribute(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void CheckingComplete();
        
        /// <summary>
        /// PassStarted and PassComplete both pass the pass number as an int.
        /// </summary>
        [PreserveSig()]
        [DispIdAttribute(46701)]
        [MethodImplAttribute(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void PassStarted([In()] int nPass);
        
        [PreserveSig()]
        [DispIdAttribute(46702)]
        [MethodImplAttribute(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void PassComplete([In()] int nPass);
    }
    
    /// <summary>
    /// Delegates for the checker events, declared with the same signatures as the callbacks above.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _BlazeRouterCheckerEvents_CheckingCompleteEventHandler();
    
    [ComVisibleAttribute(false)]
    public delegate void _BlazeRouterCheckerEvents_PassCompleteEventHandler([In()] int nPass);
    
    [ComVisibleAttribute(false)]
    public delegate void _BlazeRouterCheckerEvents_PassStartedEventHandler([In()] int nPass);
}
#pragma warning restore 1591
