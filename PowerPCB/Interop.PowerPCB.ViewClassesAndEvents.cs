/*
 * Declares managed views of COM objects for a board view, wirebonds, labels and object
 * collections, along with three outgoing event interfaces, their handler delegates and two
 * int-backed enums. Every class method is extern with InternalCall, so it has no managed body and
 * the runtime's COM interop dispatches it to the server object by its DispId. Coordinate members
 * take a PPcbUnit, and label positions also take a PPcbOriginType; defaults are filled in when the
 * caller omits them. Events run the other way: the server calls the event interfaces, and the
 * delegates give the managed handler signatures that mirror those calls.
 */
namespace PowerPCB {
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("0821EF16-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("PowerPCB._PowerPCBViewEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class ViewClass : IPowerPCBView, View, _PowerPCBViewEvents_Event {
        /// <summary>
        /// SpecialName plus the get_ prefix make this the read accessor of an indexed property
        /// whose argument is the unit. set_TopLeftY has the same DispId 12004, so both halves reach
        /// one dispatch member. When unit is omitted, ppcbUnitCurrent is sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12004)]
        public virtual extern double get_TopLeftY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// A property put needs the new value last, so the unit default is written with Optional
        /// and DefaultParameterValue attributes. C# default syntax is not allowed before the
        /// required y. A typical call is set_TopLeftY(PPcbUnit.ppcbUnitCurrent, 1.5), which sends
        /// the unit first and 1.5 as the value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12004)]
        public virtual extern void set_TopLeftY([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [System.Runtime.InteropServices.InAttribute()] double y);
        /// <summary>
        /// Each coordinate has its own DispId: 12005 here and 12006 for BottomRightY. In each
        /// getter/setter pair shown, both halves share that id. Changing the id on one side only
        /// would send reads and writes to different server members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12005)]
        public virtual extern double get_BottomRightX([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12005)]
        public virtual extern void set_BottomRightX([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [System.Runtime.InteropServices.InAttribute()] double x);
        /// <summary>
        /// Same pattern as the other corner accessors: the unit is an optional indexer argument
        /// that defaults to ppcbUnitCurrent, and the value is a double.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12006)]
        public virtual extern double get_BottomRightY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12006)]
        public virtual extern void set_BottomRightY([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [System.Runtime.InteropServices.InAttribute()] double y);
        /// <summary>
        /// These methods are not marked PreserveSig, unlike the event interfaces below. A failure
        /// HRESULT from the server therefore surfaces as a COMException instead of being returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12500)]
        public virtual extern void Refresh();
        /// <summary>
        /// Here the unit comes after the required arguments, so plain C# default syntax works.
        /// Pan(10, 20) sends ppcbUnitCurrent as the third argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12501)]
        public virtual extern void Pan([System.Runtime.InteropServices.InAttribute()] double x, [System.Runtime.InteropServices.InAttribute()] double y, [System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// Takes no region argument. The area the view is set to is decided entirely by the server,
        /// as it is for SetExtentsToBoard and SetExtentsToSelection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12502)]
        public virtual extern void SetExtentsToAll();
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12503)]
        public virtual extern void SetExtentsToBoard();
        /// <summary>
        /// Corners are given as top-left x, top-left y, bottom-right x, bottom-right y, matching
        /// the TopLeft and BottomRight properties. One unit applies to all four. For example,
        /// SetExtents(0, 10, 20, 0) sends tlx 0, tly 10, brx 20 and bry 0, each in ppcbUnitCurrent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12504)]
        public virtual extern void SetExtents([System.Runtime.InteropServices.InAttribute()] double tlx, [System.Runtime.InteropServices.InAttribute()] double tly, [System.Runtime.InteropServices.InAttribute()] double brx, [System.Runtime.InteropServices.InAttribute()] double bry, [System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// Returns the centre coordinate in the requested unit. SetScale accepts the same pair as
        /// its optional CenterX and CenterY arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12007)]
        public virtual extern double get_CenterX([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(12008)]
        public virtual extern double get_CenterY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// Only Zoom is required. CenterX and CenterY default to -2147483648.0, which is
        /// int.MinValue as a double, and that value is forwarded unchanged when they are omitted.
        /// Because unit follows them, a caller who wants another unit without giving a centre must
        /// use a named argument, e.g. SetScale(2.0, unit: u).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12505)]
        public virtual extern void SetScale([System.Runtime.InteropServices.InAttribute()] double Zoom, [System.Runtime.InteropServices.InAttribute()] double CenterX = -2147483648.0, [System.Runtime.InteropServices.InAttribute()] double CenterY = -2147483648.0, [System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// DispId 12506 continues the 12500–12505 run of view methods. Like the other extent calls,
        /// it takes no region argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12506)]
        public virtual extern void SetExtentsToSelection();
    }

    /// <summary>
    /// Every member is a getter with an optional unit, and the class declares no setters, so
    /// wirebond geometry is read-only through this type. The DispIds rise by one, from 36007 for
    /// StartY to 36013 for EndOffsetY.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("20A2BB65-E608-11D3-93B5-3282A8000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class WirebondClass : IPowerPCBWirebond, Wirebond {
        
        /// <summary>
        /// Each DispId must equal the server's id for that member, not merely the next free number.
        /// A new accessor therefore takes its id from the server's definition.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(36007)]
        public virtual extern double get_StartY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(36008)]
        public virtual extern double get_EndX([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(36009)]
        public virtual extern double get_EndY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        
        /// <summary>
        /// The start and end offsets have separate X and Y getters. Each one takes its own unit
        /// argument, so mixed units are possible across calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(36010)]
        public virtual extern double get_StartOffsetX([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(36011)]
        public virtual extern double get_StartOffsetY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(36012)]
        public virtual extern double get_EndOffsetX([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(36013)]
        public virtual extern double get_EndOffsetY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
    }

    /// <summary>
    /// Outgoing dispatch interface that the server calls into. InterfaceIsIDispatch means calls
    /// arrive by DispId through IDispatch::Invoke. FNonExtensible declares that only the listed
    /// members are dispatched. PreserveSig on each method keeps a returned HRESULT from becoming an
    /// exception.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("0821EF22-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible)]
    public interface _PowerPCBAppEvents {
        
        /// <summary>
        /// The doc argument arrives as an interface pointer (MarshalAs Interface) to a Document. A
        /// handler of type _PowerPCBAppEvents_OpenDocumentEventHandler receives the same argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10700)]
        void OpenDocument([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Document doc);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10701)]
        void Quit();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10702)]
        void ProgressChange();
        
        /// <summary>
        /// This is the only event here with an out parameter. C# requires a handler to assign
        /// lOverwrite before returning, and that int goes back to the server for itemName. What
        /// each value means is the server's to interpret.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10703)]
        void OverwriteLibraryItemPrompt([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string itemName, out int lOverwrite);
    }

    /// <summary>
    /// Each handler signature mirrors its event method one to one, including the MarshalAs
    /// settings. ComVisible(false) keeps these managed-only types out of any type library exported
    /// from the assembly.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBAppEvents_OpenDocumentEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Document doc);

    /// <summary>
    /// The delegate keeps the out int, so every handler must write lOverwrite. When several
    /// handlers share one multicast invocation, the value written by the last one is the one the
    /// caller sees.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string itemName, out int lOverwrite);

    /// <summary>
    /// ProgressChange and Quit carry no arguments, so their handlers take none either.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBAppEvents_ProgressChangeEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBAppEvents_QuitEventHandler();

    /// <summary>
    /// Document-level counterpart of the application events, with the same dispatch-only,
    /// non-extensible shape and PreserveSig on every method. Three of its four events carry no
    /// data, so handlers for Save, SelectionChange or PositionsChange must query the document to
    /// learn what changed.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("0821EF24-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible)]
    public interface _PowerPCBDocEvents {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11700)]
        void Save();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11701)]
        void SelectionChange();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11702)]
        void PositionsChange();
        
        /// <summary>
        /// Reached is a bool on a dispatch interface, so it is marshalled by default as a
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11703)]
        void SecurityLimit([System.Runtime.InteropServices.InAttribute()] bool Reached);
    }

    /// <summary>
    /// These delegates are declared in alphabetical order, not DispId order. Only the SecurityLimit
    /// handler takes an argument.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBDocEvents_PositionsChangeEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBDocEvents_SaveEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBDocEvents_SecurityLimitEventHandler([System.Runtime.InteropServices.InAttribute()] bool Reached);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBDocEvents_SelectionChangeEventHandler();

    /// <summary>
    /// This is the interface named by ViewClass's ComSourceInterfaces attribute. That attribute
    /// string ends in two null characters, the terminator its null-separated list of interface
    /// names expects.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("0821EF26-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible)]
    public interface _PowerPCBViewEvents {
        
        /// <summary>
        /// Carries no arguments. A handler learns only that a change happened and must read the
        /// view's properties back to see its new state.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12700)]
        void Change();
    }

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _PowerPCBViewEvents_ChangeEventHandler();

    /// <summary>
    /// Backed by int, so values cross COM unchanged. Each member is numbered explicitly, which
    /// keeps its number tied to the server's rather than to its position. ppcbDRCNone is 0, so it
    /// is also default(T) for this enum.
    /// </summary>
    public enum @__MIDL___MIDL_itf_powerpcb_0290_0001 : int {
        ppcbDRCNone = 0,
        ppcbDRCOff = 1,
        ppcbDRCWarn = 2,
        ppcbDRCIgnoreClearance = 3,
        ppcbDRCPrevent = 4,
    }
    
    /// <summary>
    /// Same layout as the enum above, with four members numbered 0 to 3. Casting an int outside
    /// that range still succeeds, because C# does not range-check enums.
    /// </summary>
    public enum @__MIDL___MIDL_itf_powerpcb_0290_0002 : int {
        ppcbNudgeNone = 0,
        ppcbNudgeOff = 1,
        ppcbNudgeWarn = 2,
        ppcbNudgeAuto = 3,
    }
    
    /// <summary>
    /// Position accessors take both a unit and an origin. Mirror and Orientation take only an
    /// origin, and Height only a unit. Each getter and setter pair shares one DispId in the
    /// 42001–42005 run.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("20A2BB73-E608-11D3-93B5-3282A8000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class labelClass : IPowerPCBLabel, label {
        
        /// <summary>
        /// If both arguments are omitted, the call sends ppcbUnitCurrent and ppcbOriginTypeDesign.
        /// get_PositionX(origin: o) keeps the unit default while changing only the origin.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42001)]
        public virtual extern double get_PositionX([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [System.Runtime.InteropServices.InAttribute()] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
        
        /// <summary>
        /// Two optional parameters come before the required px, so both defaults go through
        /// attributes. A C# caller usually passes all three, e.g.
        /// set_PositionX(PPcbUnit.ppcbUnitCurrent, PPcbOriginType.ppcbOriginTypeDesign, 5.0).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42001)]
        public virtual extern void set_PositionX([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [System.Runtime.InteropServices.InAttribute()] double px);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42002)]
        public virtual extern double get_PositionY([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [System.Runtime.InteropServices.InAttribute()] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42002)]
        public virtual extern void set_PositionY([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [System.Runtime.InteropServices.InAttribute()] double py);
        
        /// <summary>
        /// Height takes a unit but no origin. Its setter puts the optional unit before the new
        /// Height value, following the same attribute pattern.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42003)]
        public virtual extern double get_Height([System.Runtime.InteropServices.InAttribute()] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42003)]
        public virtual extern void set_Height([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [System.Runtime.InteropServices.InAttribute()] double Height);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42004)]
        public virtual extern bool get_Mirror([System.Runtime.InteropServices.InAttribute()] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
        
        /// <summary>
        /// The value parameter is named result even though it is the input written to the server.
        /// It comes last, after the optional origin.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42004)]
        public virtual extern void set_Mirror([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [System.Runtime.InteropServices.InAttribute()] bool result);
        
        /// <summary>
        /// Returned as a double and taking no unit argument. The setter writes through the same
        /// DispId 42005.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42005)]
        public virtual extern double get_Orientation([System.Runtime.InteropServices.InAttribute()] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(42005)]
        public virtual extern void set_Orientation([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [System.Runtime.InteropServices.InAttribute()] double result);
        
        /// <summary>
        /// It has no SpecialName, so it is an ordinary method, not a property accessor. Its bool
        /// result is passed back from the server without interpretation.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809358)]
        public virtual extern bool Delete();
    }
    
    /// <summary>
    /// Implements IEnumerable, so foreach over an instance calls GetEnumerator. The runtime builds
    /// that enumerator from the server's collection enumerator.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("0821EF18-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class objectsClass : IPowerPCBObjs, objects, System.Collections.IEnumerable {
        
        /// <summary>
        /// The index is marshalled as a VARIANT (Struct on object), so the runtime type of the
        /// managed argument decides the VARIANT type sent. An int goes as VT_I4 and a string as
        /// VT_BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(13004)]
        public virtual extern PPcbObjectType get_ItemType([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Unlike get_ItemType, index here is a plain int, and a PPcbObjectType is sent with it.
        /// The result is an int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(13005)]
        public virtual extern int get_Next([System.Runtime.InteropServices.InAttribute()] int index, [System.Runtime.InteropServices.InAttribute()] PPcbObjectType type);
        
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM, and FRestricted hides the member from
        /// scripting clients. The custom marshaler wraps the returned IEnumVARIANT as an
        /// IEnumerator, so each item arrives as object and the caller must cast it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The argument is marshalled as IDispatch, so any server object can be added regardless of
        /// its specific interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13500)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object @object);
        
        /// <summary>
        /// The parameter type is the objects interface, not objectsClass, so any instance cast to
        /// objects can be merged in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13501)]
        public virtual extern void Merge([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] objects objects);
        
        /// <summary>
        /// Uses the same VARIANT index convention as get_ItemType, so the type of the passed value
        /// decides how it is sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13502)]
        public virtual extern void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13503)]
        public virtual extern void Reset();
        
        /// <summary>
        /// The only parameter is optional, with default true declared through attributes. Select()
        /// and Select(true) send the same value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13504)]
        public virtual extern void Select([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool bSelect);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13505)]
        public virtual extern void Sort();
    }
}
