/*
 * Declares the managed face of a COM document object: each extern member has no managed body, and
 * the runtime routes the call to the COM member with the given dispatch ID. Strings are converted
 * to BSTRs, object values to VARIANTs, and returned interfaces to runtime-callable wrappers.
 * Callers reach these members on the class itself or through IPowerPCBDoc, Document and
 * _PowerPCBDocEvents_Event. The class sources its events from _PowerPCBDocEvents. A failing
 * HRESULT from any call surfaces as a managed exception.
 */
namespace PowerPCB
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("0821EF14-B880-11CF-8268-0020AF937987"), ClassInterface((short) 0), ComSourceInterfaces(typeof(_PowerPCBDocEvents)), TypeLibType((short) 2), ComImport]
    public partial class DocumentClass : IPowerPCBDoc, Document, _PowerPCBDocEvents_Event
    {
        /// <summary>
        /// Omitting every argument sends (ppcbObjectTypeAll, "", false). So GetObjects() and
        /// GetObjects(PPcbObjectType.ppcbObjectTypeAll, "", false) make the same call, and the
        /// result comes back wrapped as an objects interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11501)]
        public virtual extern objects GetObjects([In] PPcbObjectType type = PPcbObjectType.ppcbObjectTypeAll, [In, MarshalAs(UnmanagedType.BStr)] string value = "", [In] bool selected = false);
        /// <summary>
        /// Only Text is required. AddText("A") goes out with layer 1, position (0, 0), the current
        /// unit, orientation 0 and Mirror false. Height and LineWidth are sent as the literal
        /// -2147483648.0 unless the caller supplies them.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11513)]
        public virtual extern Text AddText([In, MarshalAs(UnmanagedType.BStr)] string Text, [In] int layer = 1, [In] double posX = 0.0, [In] double posY = 0.0, [In] double Height = -2147483648.0, [In] double LineWidth = -2147483648.0, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] double Orientation = 0.0, [In] bool Mirror = false);
        /// <summary>
        /// bPlaced defaults to true, so a caller must pass false explicitly for the other case.
        /// Like every bool here it marshals as a VARIANT_BOOL, with true sent as -1.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11511), TypeLibFunc((short) 0x40)]
        public virtual extern objects GetPlacedComponents([In] bool bPlaced = true);
        /// <summary>
        /// C# has no named indexed properties, so this accessor is called as a plain method with
        /// the layer number. The BSTR it returns becomes a managed string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11012)]
        public virtual extern string get_LayerName([In] int layer);
        /// <summary>
        /// The setter and the getter below share dispatch ID 11014 and form one COM property keyed
        /// by Name. The value travels as a VARIANT, so a boxed int, double, bool or string can be
        /// passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11014)]
        public virtual extern void set_Preference([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object value);
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(11014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object get_Preference([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11019)]
        public virtual extern PPcbLayerType get_LayerType([In] int layer);
        /// <summary>
        /// With no argument the coordinate is requested in ppcbUnitCurrent. Pass a unit to get the
        /// number in a fixed unit instead.
        /// </summary>
        [DispId(11009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_OriginY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// The new value comes last, after the optional grid type and unit, as a COM property put
        /// requires. Because those two use Optional attributes, set_GridX(x: 25.0) sends
        /// ppcbGridDesign, ppcbUnitCurrent and 25.0. The getter below shares dispatch ID 11010.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11010)]
        public virtual extern void set_GridX([In, Optional, DefaultParameterValue(PPcbGridType.ppcbGridDesign)] PPcbGridType type, [In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double x);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11010)]
        public virtual extern double get_GridX([In] PPcbGridType type = PPcbGridType.ppcbGridDesign, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// Mirrors set_GridX under dispatch ID 11011. For example, set_GridY(y: 10.0) sends
        /// ppcbGridDesign, ppcbUnitCurrent and 10.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11011)]
        public virtual extern void set_GridY([In, Optional, DefaultParameterValue(PPcbGridType.ppcbGridDesign)] PPcbGridType type, [In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double y);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11011)]
        public virtual extern double get_GridY([In] PPcbGridType type = PPcbGridType.ppcbGridDesign, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
        /// <summary>
        /// With no arguments this sends (ppcbObjectTypeAll, "", true). Clearing a selection
        /// therefore needs Select: false written out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11502)]
        public virtual extern void SelectObjects([In] PPcbObjectType type = PPcbObjectType.ppcbObjectTypeAll, [In, MarshalAs(UnmanagedType.BStr)] string value = "", [In] bool Select = true);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11500)]
        public virtual extern void Activate();
        /// <summary>
        /// Declared as an explicit IPowerPCBDoc member, so it is called through a reference of that
        /// interface type, for example ((IPowerPCBDoc)doc).Save().
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11503)]
        extern void IPowerPCBDoc.Save();
        [DispId(11504), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// The int results of this call and of the import, export and check calls below are handed
        /// back exactly as the COM call returns them. Nothing here interprets them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11505)]
        public virtual extern int ImportNetList([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11506)]
        public virtual extern int ExportNetList([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] PPcbASCIIVersion ver = PPcbASCIIVersion.ppcbASCIIVerCurrent);
        /// <summary>
        /// ExportASCII(name) sends ppcbASCIISectionAll, ppcbASCIIVerCurrent and ppcbAttrNone. Only
        /// the arguments a caller names or passes in order differ from those.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11512)]
        public virtual extern int ExportASCII([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] PPcbASCIISections sections = PPcbASCIISections.ppcbASCIISectionAll, [In] PPcbASCIIVersion ver = PPcbASCIIVersion.ppcbASCIIVerCurrent, [In] PPcbAttrFlags expandAttrs = PPcbAttrFlags.ppcbAttrNone);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11507)]
        public virtual extern int ImportECOFile([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11508)]
        public virtual extern int ExportECOFile([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// ignoreNet defaults to an empty string, which still goes out as a BSTR rather than as no
        /// argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11509)]
        public virtual extern int CheckASCII([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string ignoreNet = "");
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11510)]
        public virtual extern int ExportRules([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] PPcbASCIIVersion ver = PPcbASCIIVersion.ppcbASCIIVerCurrent);
        [DispId(11035), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_LayerEnabled([In] int layer);
        /// <summary>
        /// The surface value is requested in ppcbUnitCurrent unless a unit is passed.
        /// </summary>
        [DispId(11026), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_BoardOutlineSurface([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
    }
}
