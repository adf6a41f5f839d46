/*
 * Exposes a COM component object to .NET as a runtime-callable class: every member is an extern
 * stub that the runtime forwards to the underlying COM object, selected by its DispId. The getters
 * return positions, centers, die sizes and wire-bond rule values as doubles in the unit passed,
 * which defaults to the current unit. Move, MoveCenter and AddLabel change the component through
 * the same COM object.
 */
namespace PowerPCB
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterface value 0 generates no class interface, so callers reach members only through
    /// the implemented interfaces, and TypeLibType 2 marks the coclass as creatable.
    /// </summary>
    [TypeLibType((short) 2), Guid("0821EF19-B880-11CF-8268-0020AF937987"), ComImport, ClassInterface((short) 0)]
    public class ComponentClass : IPowerPCBComp, Component
    {
        /// <summary>
        /// The new label comes back as a COM interface pointer, and Attribute is passed as
        /// IDispatch. If type is omitted, a reference-designator label is added, and omitted
        /// numeric arguments fall back to the defaults declared here.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14502)]
        public virtual extern label AddLabel([In, Optional, DefaultParameterValue(PPcbLabelType.ppcbLabelTypeRefDesignator)] PPcbLabelType type, [In, Optional, MarshalAs(UnmanagedType.IDispatch), IDispatchConstant] object Attribute, [In] int layer = -2147483648, [In] double posX = 0.0, [In] double posY = 0.0, [In] double Height = -2147483648.0, [In] double LineWidth = -2147483648.0, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] double Orientation = 0.0, [In] bool Mirror = false);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14500)]
        public virtual extern void Move([In] double x, [In] double y, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// MoveCenter also takes an origin, which defaults to the design origin; Move has no origin
        /// parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14501)]
        public virtual extern void MoveCenter([In] double x, [In] double y, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
        /// <summary>
        /// Each get_ method is a property getter that takes a unit argument, and C# cannot declare
        /// parameterized properties, so these appear as plain methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14039)]
        public virtual extern double get_CenterX([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14040)]
        public virtual extern double get_CenterY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14027)]
        public virtual extern double get_DieLength([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14029)]
        public virtual extern double get_DieHeight([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14028)]
        public virtual extern double get_DieWidth([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14010)]
        public virtual extern double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// The wire-bond rule getters follow the same pattern, with DispIds 14030, 14031, 14033 and
        /// 14034.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14030)]
        public virtual extern double get_WireBondRulesLengthMinimum([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14031)]
        public virtual extern double get_WireBondRulesLengthMaximum([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14033)]
        public virtual extern double get_WireBondRulesClearanceWireToWire([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14034)]
        public virtual extern double get_WireBondRulesClearanceWireToPad([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
    }
}
