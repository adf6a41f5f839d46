/*
 * Declares COM interop interfaces through which .NET code drives a PCB automation server's object
 * collections, pins, polylines, route segments, SBP items, text, vias and view. Each is ComImport
 * and dual, so a COM object obtained elsewhere is cast to one of these, and each call reaches the
 * server member named by its DispId; dual interfaces also bind through the vtable in declaration
 * order, so members should not be reordered. Property accessors appear as get_ and set_ pairs
 * sharing one DispId, with the new value as the setter's last argument.
 */
namespace PowerPCB {
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// PowerPCBObjs Interface
    ///    
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("0821EF08-B880-11CF-8268-0020AF937987")]
    public interface IPowerPCBObjs : System.Collections.IEnumerable {
        
        /// <summary>
        /// The index is marshaled as a VARIANT, so any boxed value the server accepts as a
        /// collection index can be passed; the result is the PPcbObjectType of that item.
        /// </summary>
        [DispId(13004)]
        PPcbObjectType get_ItemType([In, MarshalAs(UnmanagedType.Struct)] object index);
        
        [DispId(13005)]
        int get_Next([In()] int index, [In()] PPcbObjectType type);
        
        /// <summary>
        /// DispId -4 is the standard new-enumerator member, and TypeLibFunc(1) marks it restricted.
        /// The custom marshaler wraps the server's IEnumVARIANT in a .NET IEnumerator, which is
        /// what lets foreach walk the collection; new is needed because this hides
        /// IEnumerable.GetEnumerator.
        /// </summary>
        [TypeLibFunc(1)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f" +
            "7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// The argument crosses as an IDispatch pointer, so it must be a COM object that exposes
        /// IDispatch.
        /// </summary>
        [DispId(13500)]
        void Add([In, MarshalAs(UnmanagedType.IDispatch)] object @object);

        /// <summary>
        /// The argument crosses as an interface pointer rather than IDispatch, so it must implement
        /// the interface type objects.
        /// </summary>
        [DispId(13501)]
        void Merge([In, MarshalAs(UnmanagedType.Interface)] objects objects);

        /// <summary>
        /// Takes the same VARIANT index form as get_ItemType.
        /// </summary>
        [DispId(13502)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
        
        [DispId(13503)]
        void Reset();

        /// <summary>
        /// Omitting the argument passes true.
        /// </summary>
        [DispId(13504)]
        void Select([In] bool bSelect = true /* True */);

        [DispId(13505)]
        void Sort();
    }

    /// <summary>
    /// PowerPCBPin Interface
    ///    
    /// </summary>
    [ComImport]
    [Guid("0821EF0B-B880-11CF-8268-0020AF937987")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IPowerPCBPin {
        
        /// <summary>
        /// Pass a PPcbUnit to get the value in that unit; with no argument ppcbUnitCurrent is sent,
        /// and the same holds for every getter in this file that takes a unit.
        /// </summary>
        [DispId(16005)]
        double get_PositionY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(16006)]
        double get_DrillSize([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(16019)]
        double get_SlotLength([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(16020)]
        double get_SlotOffset([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
    }

    /// <summary>
    /// IPowerPCBPolyline Interface
    ///    
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("20A2BB68-E608-11D3-93B5-3282A8000000")]
    public interface IPowerPCBPolyline {
        
        /// <summary>
        /// The result is a VARIANT converted by the interop marshaler, so the caller must cast the
        /// object to whatever the server puts in it; a SAFEARRAY arrives as a .NET array.
        /// </summary>
        [DispId(38008)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Points([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        /// <summary>
        /// corner selects which corner's center value is read; pair it with get_CenterY using the
        /// same corner, unit and origin to get one point.
        /// </summary>
        [DispId(38009)]
        double get_CenterX([In] int corner, [In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        [DispId(38010)]
        double get_CenterY([In] int corner, [In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        /// <summary>
        /// Unlike the center getters, this takes no origin argument, only the corner and unit.
        /// </summary>
        [DispId(38011)]
        double get_Radius([In] int corner, [In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
    }

    /// <summary>
    /// IPowerPCBRouteSegment Interface
    ///    
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("0821EF10-B880-11CF-8268-0020AF937987")]
    public interface IPowerPCBRouteSegment {
        
        [DispId(22009)]
        double get_Length([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        /// <summary>
        /// Unlike the polyline's get_Points, this takes no origin argument.
        /// </summary>
        [DispId(22010)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Points([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
    }

    /// <summary>
    /// IPowerPCBSBP Interface
    ///    
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("20A2BB60-E608-11D3-93B5-3282A8000000")]
    public interface IPowerPCBSBP {
        
        [DispId(35007)]
        double get_PositionY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(35009)]
        double get_Length([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(35010)]
        double get_width([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
    }

    /// <summary>
    /// IPowerPCBText Interface
    ///    
    /// </summary>
    [ComImport]
    [Guid("20A2BB70-E608-11D3-93B5-3282A8000000")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IPowerPCBText : IPowerPCBTextBase {
        
        /// <summary>
        /// Redeclared with new and the same DispId as in IPowerPCBTextBase, so both declarations
        /// reach the same server property. The redeclaration is needed because COM interop does not
        /// carry base interface members into a derived interface's vtable.
        /// </summary>
        [DispId(42001)]
        new double get_PositionX([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        /// <summary>
        /// Optional with DefaultParameterValue lets callers leave out unit and origin, but since px
        /// comes last they must then name it, as in set_PositionX(px: 1.5), which sends
        /// ppcbUnitCurrent and ppcbOriginTypeDesign.
        /// </summary>
        [DispId(42001)]
        new void set_PositionX([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double px);
        
        [DispId(42002)]
        new double get_PositionY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        [DispId(42002)]
        new void set_PositionY([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double py);
        
        [DispId(42003)]
        new double get_Height([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(42003)]
        new void set_Height([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double Height);
        
        [DispId(42004)]
        new bool get_Mirror([In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        /// <summary>
        /// The mirror flag is read and written per origin type, with no unit argument.
        /// </summary>
        [DispId(42004)]
        new void set_Mirror([In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] bool result);
        
        [DispId(42005)]
        new double get_Orientation([In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        [DispId(42005)]
        new void set_Orientation([In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double result);
        
        /// <summary>
        /// Declared only here, not on the base interface; the bool result comes straight from the
        /// server.
        /// </summary>
        [DispId(1610809353)]
        bool Delete();
    }

    /// <summary>
    /// IPowerPCBTextBase Interface
    ///    
    /// </summary>
    [ComImport]
    [Guid("20A2BB6C-E608-11D3-93B5-3282A8000000")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual)]
    public interface IPowerPCBTextBase {
        
        /// <summary>
        /// The TextBase DispIds 42001 to 42005 match those redeclared in IPowerPCBText, so a call
        /// through either interface reaches the same server property.
        /// </summary>
        [DispId(42001)]
        double get_PositionX([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        [DispId(42001)]
        void set_PositionX([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double px);
        
        [DispId(42002)]
        double get_PositionY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        [DispId(42002)]
        void set_PositionY([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double py);
        
        [DispId(42003)]
        double get_Height([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(42003)]
        void set_Height([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double Height);
        
        [DispId(42004)]
        bool get_Mirror([In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        [DispId(42004)]
        void set_Mirror([In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] bool result);
        
        [DispId(42005)]
        double get_Orientation([In] PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign);
        
        [DispId(42005)]
        void set_Orientation([In, Optional, DefaultParameterValue(PowerPCB.PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double result);
    }
    
    /// <summary>
    /// IPowerPCBVia Interface
    ///    
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("0821EF0C-B880-11CF-8268-0020AF937987")]
    public interface IPowerPCBVia {
        
        [DispId(17005)]
        double get_PositionY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(17006)]
        double get_DrillSize([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
    }

    /// <summary>
    /// IPowerPCBView Interface
    ///    
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("0821EF06-B880-11CF-8268-0020AF937987")]
    public interface IPowerPCBView {
        
        /// <summary>
        /// Getter and setter share DispId 12004, so set_TopLeftY(y: v) followed by get_TopLeftY()
        /// reads the value back in the same unit when both use the default.
        /// </summary>
        [DispId(12004)]
        double get_TopLeftY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(12004)]
        void set_TopLeftY([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double y);
        
        [DispId(12005)]
        double get_BottomRightX([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(12005)]
        void set_BottomRightX([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double x);
        
        [DispId(12006)]
        double get_BottomRightY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(12006)]
        void set_BottomRightY([In, Optional, DefaultParameterValue(PowerPCB.PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double y);

        [DispId(12500)]
        void Refresh();

        /// <summary>
        /// Here the unit is the last parameter, so Pan(10, 20) passes both coordinates in
        /// ppcbUnitCurrent.
        /// </summary>
        [DispId(12501)]
        void Pan([In] double x, [In] double y, [In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);

        [DispId(12502)]
        void SetExtentsToAll();

        [DispId(12503)]
        void SetExtentsToBoard();
        
        /// <summary>
        /// Corners are given as top-left then bottom-right, all four in the one unit argument.
        /// </summary>
        [DispId(12504)]
        void SetExtents([In] double tlx, [In] double tly, [In] double brx, [In] double bry, [In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(12007)]
        double get_CenterX([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        [DispId(12008)]
        double get_CenterY([In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        /// <summary>
        /// Only Zoom is required; omitted centers send -2147483648 as a double, which equals
        /// int.MinValue, and the server receives that value as is.
        /// </summary>
        [DispId(12505)]
        void SetScale([In] double Zoom, [In] double CenterX = -2147483648, [In] double CenterY = -2147483648, [In] PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent);
        
        /// <summary>
        /// Like SetExtentsToAll and SetExtentsToBoard, this takes no arguments, so the server works
        /// out the extents itself.
        /// </summary>
        [DispId(12506)]
        void SetExtentsToSelection();
    }
}
