/*
 * Declares COM interfaces for the objects of a host application: components, documents, drawings,
 * labels, libraries and measures. No member has a managed body. Each is marked InternalCall with a
 * Runtime code type, so the runtime forwards every call to the native object behind a COM
 * reference that is obtained elsewhere. Methods named get_ and set_ carry SpecialName and share a
 * DispId in pairs, so each pair forms one COM property that takes extra arguments such as a unit,
 * grid type or origin.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Reflection;

[assembly: AssemblyVersion("5.3.0.0")]

namespace PowerPCB {
	/// <summary>
	/// The Guid must match an interface the native object answers to, or casting a COM reference to
	/// this interface throws InvalidCastException. With no InterfaceType attribute the interface is
	/// treated as dual, so declaration order fixes the vtable slot each early-bound call reaches,
	/// and reordering members redirects calls.
	/// </summary>
	[ComImport, TypeLibType((short)0x1040), Guid("0821EF09-B880-11CF-8268-0020AF937987")]
	public interface IPowerPCBComp {
		/// <summary>
		/// The unit argument selects the unit of the returned number. When it is omitted,
		/// ppcbUnitCurrent is passed.
		/// </summary>
		[DispId(0x36ba), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		/// <summary>
		/// Move takes no origin argument, unlike MoveCenter below, so x and y travel with a unit
		/// only.
		/// </summary>
		[DispId(0x38a4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Move([In] double x, [In] double y, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36cb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_DieLength([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36cc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_DieWidth([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36cd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_DieHeight([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36ce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_WireBondRulesLengthMinimum([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36cf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_WireBondRulesLengthMaximum([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36d1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_WireBondRulesClearanceWireToWire([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36d2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_WireBondRulesClearanceWireToPad([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36d7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_CenterX([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x36d8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_CenterY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		/// <summary>
		/// Origin comes after unit, so a caller who wants another origin must also pass unit or use
		/// a named argument, as in MoveCenter(1.0, 2.0, origin: o).
		/// </summary>
		[DispId(0x38a5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void MoveCenter([In] double x, [In] double y, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		/// <summary>
		/// Every parameter is optional. Because of IDispatchConstant, an omitted Attribute is sent
		/// as a null IDispatch. Layer, Height and LineWidth default to -2147483648, the value of
		/// int.MinValue, while posX, posY and Orientation default to 0.0. The label comes back
		/// marshaled as a COM interface.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x38a6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		label AddLabel([In, Optional, DefaultParameterValue(PPcbLabelType.ppcbLabelTypeRefDesignator)] PPcbLabelType type, [In, Optional, MarshalAs(UnmanagedType.IDispatch), IDispatchConstant] object Attribute, [In] int layer = -2147483648, [In] double posX = 0.0, [In] double posY = 0.0, [In] double Height = -2147483648.0, [In] double LineWidth = -2147483648.0, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] double Orientation = 0.0, [In] bool Mirror = false);
	}

	/// <summary>
	/// Property accessor pairs share DispIds 0x2b02, 0x2b03 and 0x2b06, and the remaining members
	/// are plain methods.
	/// </summary>
	[ComImport, TypeLibType((short)0x1040), Guid("0821EF04-B880-11CF-8268-0020AF937987")]
	public interface IPowerPCBDoc {
		[DispId(0x2b01), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_OriginY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		/// <summary>
		/// The value x comes last, which is where COM puts a property setter's value. C# '= value'
		/// defaults cannot precede a required parameter, so type and unit use Optional and
		/// DefaultParameterValue instead. A C# caller can skip them only by naming x, as in
		/// set_GridX(x: 10.0).
		/// </summary>
		[DispId(0x2b02), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_GridX([In, Optional, DefaultParameterValue(PPcbGridType.ppcbGridDesign)] PPcbGridType type, [In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double x);
		/// <summary>
		/// This getter shares DispId 0x2b02 with set_GridX, so late-bound callers see the two as
		/// one property indexed by grid type and unit.
		/// </summary>
		[DispId(0x2b02), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_GridX([In] PPcbGridType type = PPcbGridType.ppcbGridDesign, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x2b03), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_GridY([In, Optional, DefaultParameterValue(PPcbGridType.ppcbGridDesign)] PPcbGridType type, [In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double y);
		[DispId(0x2b03), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_GridY([In] PPcbGridType type = PPcbGridType.ppcbGridDesign, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		/// <summary>
		/// Layer is a plain int index, and the name is converted from a BSTR into a managed string.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(0x2b04), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		string get_LayerName([In] int layer);
		/// <summary>
		/// UnmanagedType.Struct on an object parameter marshals it as a VARIANT. A boxed int,
		/// double, bool or string therefore arrives as the matching VARIANT type.
		/// </summary>
		[DispId(0x2b06), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_Preference([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object value);
		/// <summary>
		/// The VARIANT comes back as a boxed managed value, so callers must cast it to the type
		/// that preference holds.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Struct)]
		[DispId(0x2b06), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		object get_Preference([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(0x2b0b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		PPcbLayerType get_LayerType([In] int layer);
		[DispId(0x2b12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_BoardOutlineSurface([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		[DispId(0x2cec), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Activate();
		/// <summary>
		/// The three filters pass through unchanged. With no arguments the call sends
		/// ppcbObjectTypeAll, an empty string and false.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x2ced), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		objects GetObjects([In] PPcbObjectType type = PPcbObjectType.ppcbObjectTypeAll, [In, MarshalAs(UnmanagedType.BStr)] string value = "", [In] bool selected = false);
		/// <summary>
		/// SelectObjects takes the same type and value filters as GetObjects, but its last flag
		/// defaults to true rather than false.
		/// </summary>
		[DispId(0x2cee), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SelectObjects([In] PPcbObjectType type = PPcbObjectType.ppcbObjectTypeAll, [In, MarshalAs(UnmanagedType.BStr)] string value = "", [In] bool Select = true);
		[DispId(0x2cef), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Save();
		[DispId(0x2cf0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Name);
		/// <summary>
		/// PreserveSig is not set, so a failing HRESULT from the host surfaces as a COMException.
		/// The int returned here is the method's retval, separate from that HRESULT.
		/// </summary>
		[DispId(0x2cf1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int ImportNetList([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(0x2cf2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int ExportNetList([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] PPcbASCIIVersion ver = PPcbASCIIVersion.ppcbASCIIVerCurrent);
		/// <summary>
		/// ExportASCII carries DispId 0x2cf8 but is declared before 0x2cf3–0x2cf7. Late binding
		/// goes by DispId, while early-bound calls go by this declaration order.
		/// </summary>
		[DispId(0x2cf8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int ExportASCII([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] PPcbASCIISections sections = PPcbASCIISections.ppcbASCIISectionAll, [In] PPcbASCIIVersion ver = PPcbASCIIVersion.ppcbASCIIVerCurrent, [In] PPcbAttrFlags expandAttrs = PPcbAttrFlags.ppcbAttrNone);
		[DispId(0x2cf3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int ImportECOFile([In, MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(0x2cf4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int ExportECOFile([In, MarshalAs(UnmanagedType.BStr)] string Name);
		/// <summary>
		/// When ignoreNet is omitted, an empty string is sent as the BSTR.
		/// </summary>
		[DispId(0x2cf5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int CheckASCII([In, MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr), In] string ignoreNet = "");
		[DispId(0x2cf6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		int ExportRules([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] PPcbASCIIVersion ver = PPcbASCIIVersion.ppcbASCIIVerCurrent);
		/// <summary>
		/// When bPlaced is omitted, true is passed.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x2cf7), TypeLibFunc((short)0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		objects GetPlacedComponents([In] bool bPlaced = true);
		[DispId(0x2b1b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		bool get_LayerEnabled([In] int layer);
		/// <summary>
		/// Layer defaults to 1 here, whereas AddLabel defaults layer to -2147483648. Both default
		/// Height and LineWidth to -2147483648.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0x2cf9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Text AddText([In, MarshalAs(UnmanagedType.BStr)] string Text, [In] int layer = 1, [In] double posX = 0.0, [In] double posY = 0.0, [In] double Height = -2147483648.0, [In] double LineWidth = -2147483648.0, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] double Orientation = 0.0, [In] bool Mirror = false);
	}

	/// <summary>
	/// Declares only get_PositionY. It takes both a unit and an origin, unlike
	/// IPowerPCBComp.get_PositionY, which takes a unit only.
	/// </summary>
	[ComImport, TypeLibType((short)0x1040), Guid("20A2BB6E-E608-11D3-93B5-3282A8000000")]
	public interface IPowerPCBDrawing {
		[DispId(0x9c46), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
	}

	/// <summary>
	/// Extends IPowerPCBTextBase. The getters and setters for position, height, mirror and
	/// orientation share DispIds 0xa411 to 0xa415 pairwise.
	/// </summary>
	[ComImport, Guid("20A2BB72-E608-11D3-93B5-3282A8000000"), TypeLibType((short)0x1040)]
	public interface IPowerPCBLabel : IPowerPCBTextBase {
		[DispId(0xa411), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_PositionX([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		/// <summary>
		/// The new coordinate px comes last. To set x to 5.0 with the default unit and origin, a C#
		/// caller writes set_PositionX(px: 5.0), which sends ppcbUnitCurrent, ppcbOriginTypeDesign
		/// and 5.0.
		/// </summary>
		[DispId(0xa411), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_PositionX([In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double px);
		[DispId(0xa412), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		[DispId(0xa412), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_PositionY([In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double py);
		[DispId(0xa413), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_Height([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		/// <summary>
		/// Only the unit is optional here. set_Height(Height: 2.0) sends ppcbUnitCurrent and 2.0.
		/// </summary>
		[DispId(0xa413), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_Height([In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double Height);
		/// <summary>
		/// Mirror and orientation take an origin argument but no unit.
		/// </summary>
		[DispId(0xa414), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		bool get_Mirror([In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		[DispId(0xa414), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_Mirror([In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] bool result);
		[DispId(0xa415), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		double get_Orientation([In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		[DispId(0xa415), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void set_Orientation([In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double result);
		/// <summary>
		/// Unlike the accessors above, Delete is a plain method without SpecialName, and it returns
		/// a bool instead of void.
		/// </summary>
		[DispId(0x6003000e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		bool Delete();
	}

	/// <summary>
	/// Each of the three methods returns an objects reference marshaled as a COM interface: two
	/// from a file name and one from a type and name filter.
	/// </summary>
	[ComImport, DefaultMember("Name"), Guid("20A2BB74-E608-11D3-93B5-3282A8000000"), TypeLibType((short)0x1040)]
	public interface IPowerPCBLibrary {
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0xadd4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		objects ImportLibraryItems([In, MarshalAs(UnmanagedType.BStr)] string filename);
		/// <summary>
		/// When called with no arguments, GetLibraryItems sends ppcbLibraryItemTypeAll and an empty
		/// string.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0xadd6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		objects GetLibraryItems([In] PPcbLibraryItemType type = PPcbLibraryItemType.ppcbLibraryItemTypeAll, [In, MarshalAs(UnmanagedType.BStr)] string Name = "");
		/// <summary>
		/// Adds an import mode to ImportLibraryItems. ImportLibraryItems2(filename) with no mode
		/// sends ppcbImportLibModeSilentOverwrite.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(0xadd7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		objects ImportLibraryItems2([In, MarshalAs(UnmanagedType.BStr)] string filename, [In] PPcbImportLibMode type = PPcbImportLibMode.ppcbImportLibModeSilentOverwrite);
	}

	/// <summary>
	/// Exposes one property-style getter and one method. The string results of both are converted
	/// from BSTRs.
	/// </summary>
	[ComImport, Guid("0821EF2B-B880-11CF-8268-0020AF937987"), TypeLibType((short)0x1040)]
	public interface IPowerPCBMeasure {
		/// <summary>
		/// get_Prefix is a property accessor that takes a format argument, and
		/// ppcbMeasureFormatStandard is sent when Format is omitted.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(0x791e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		string get_Prefix([In] PPcbMeasureFormat Format = PPcbMeasureFormat.ppcbMeasureFormatStandard);
		/// <summary>
		/// Normalize takes no arguments and is a plain method, not a property accessor.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[DispId(0x7920), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		string Normalize();
	}
}
