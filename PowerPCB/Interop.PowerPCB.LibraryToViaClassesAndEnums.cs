/*
 * Declares the managed side of a COM automation interface, made of coclass wrappers and the enums
 * that feed their arguments. Each method is an extern InternalCall stub, so the runtime forwards
 * the call to the COM object by its DispId. String parameters are marshalled as BSTR, and
 * collection results come back as COM interfaces. A caller picks enum values such as a unit, an
 * origin, a format or an item type, and the runtime passes each one as its underlying integer. On
 * the Text class, each getter and setter pair shares one DispId, forming a get/put property pair,
 * and each setter takes its unit and origin arguments before the new value. Measurement methods
 * default to the current unit and, where they take one, the design origin.
 */
namespace PowerPCB
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
    /// Represents the coclass Library
    /// </summary>
	[ComImport]
	[System.Reflection.DefaultMember("Name")]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("20A2BB75-E608-11D3-93B5-3282A8000000")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class LibraryClass : IPowerPCBLibrary, Library
	{
		
		/// <summary>
        /// PowerPCBLibrary.ImportLibraryItems
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(44500)]
		[return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
		public virtual extern objects ImportLibraryItems([In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename);

		/// <summary>
        /// PowerPCBLibrary.GetLibraryItems
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(44502)]
		[return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
		public virtual extern objects GetLibraryItems([In] PPcbLibraryItemType type = PPcbLibraryItemType.ppcbLibraryItemTypeAll, [In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name = "");

		/// <summary>
        /// PowerPCBLibrary.ImportLibraryItems2
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(44503)]
		[return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
		public virtual extern objects ImportLibraryItems2([In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, [In] PPcbImportLibMode type = PPcbImportLibMode.ppcbImportLibModeSilentOverwrite);
	}
	
	
	/// <summary>
    /// Represents the coclass Measure
    /// </summary>
	[ComImport]
	[Guid("0821EF2C-B880-11CF-8268-0020AF937987")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
    public partial class MeasureClass : IPowerPCBMeasure, Measure
	{
		
		/// <summary>
        /// PowerPCBMeasure.get_Prefix
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(31006)]
		[return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_Prefix([In] PPcbMeasureFormat Format = PPcbMeasureFormat.ppcbMeasureFormatStandard);
		
		/// <summary>
        /// PowerPCBMeasure.Normalize
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(31008)]
		[return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)]
		public virtual extern string Normalize();
	}
	
	
	/// <summary>
    /// Represents the enum PPcbASCIISections
    /// </summary>
    public enum PPcbASCIISections
	{
		
		/// <summary>
        /// The enum value is -1.
        /// </summary>
		ppcbASCIISectionAll = -1,

		/// <summary>
		/// From here on, each section member is a single bit, doubling from 1 up to 524288, so
		/// several sections combine with bitwise OR. For example, Lines | Vias is 8 | 32 = 40. The
		/// All member above is -1, which in two's complement has every bit set, so it includes each
		/// of these bits.
		/// </summary>
		ppcbASCIISectionPCB = 1,
		
		ppcbASCIISectionReuse = 2,
		
		ppcbASCIISectionText = 4,
		
		ppcbASCIISectionLines = 8,
		
		ppcbASCIISectionClusters = 16,
		
		ppcbASCIISectionVias = 32,
		
		ppcbASCIISectionDecals = 64,
		
		ppcbASCIISectionPartTypes = 128,
		
		ppcbASCIISectionParts = 256,
		
		ppcbASCIISectionJumpers = 512,
		
		ppcbASCIISectionConnections = 1024,
		
		ppcbASCIISectionRoutes = 2048,
		
		ppcbASCIISectionTeardrops = 4096,
		
		ppcbASCIISectionMisc = 8192,
		
		ppcbASCIISectionRules = 16384,
		
		ppcbASCIISectionCAM = 32768,
		
		ppcbASCIISectionPour = 65536,
		
		ppcbASCIISectionAssemblyOptions = 131072,
		
		ppcbASCIISectionTestPoints = 262144,
		
		/// <summary>
		/// Attributes is the highest bit, 2^19. OR-ing all twenty single bits gives 1048575, which
		/// is a different number from All (-1), so an equality test against All only matches a
		/// value that was set to All itself.
		/// </summary>
		ppcbASCIISectionAttributes = 524288,
	}
	
	
	/// <summary>
    /// Represents the enum PPcbASCIIVersion
    /// </summary>
    public enum PPcbASCIIVersion
	{
		
		/// <summary>
		/// Current is 0, so default(PPcbASCIIVersion) and any zero-initialized field select it
		/// rather than a numbered version.
		/// </summary>
		ppcbASCIIVerCurrent = 0,
		
		/// <summary>
		/// The numbered versions skip 1 and 6, so code must not step through versions by adding one
		/// or use these values as array indexes. The values do increase in declaration order, so a
		/// numeric comparison ranks them as listed.
		/// </summary>
		ppcbASCIIVer1_1 = 2,
		
		ppcbASCIIVer1_5 = 3,
		
		ppcbASCIIVer2_0 = 4,
		
		ppcbASCIIVer2_1 = 5,
		
		ppcbASCIIVer3_0 = 7,
		
		ppcbASCIIVer3_5 = 8,
		
		ppcbASCIIVer4_0 = 9,
		
		ppcbASCIIVer5_0 = 10,
		
		/// <summary>
		/// From here the members are named by year, but they continue the same increasing sequence
		/// as 11, 12 and 13.
		/// </summary>
		ppcbASCIIVer2005 = 11,
		
		ppcbASCIIVer2005_2 = 12,

		ppcbASCIIVer2007 = 13,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbAttrFlags
    /// </summary>
    public enum PPcbAttrFlags
	{
		
		/// <summary>
        /// The enum value is -1.
        /// </summary>
		ppcbAttrAll = -1,

		/// <summary>
		/// None is 0 and the other members are single bits from 1 to 128, so flags combine with OR,
		/// for example Part | Pin = 1 | 4 = 5. A bitwise AND with None always gives 0, so test for
		/// None by equality instead.
		/// </summary>
		ppcbAttrNone = 0,
		
		ppcbAttrPart = 1,
		
		ppcbAttrNet = 2,
		
		ppcbAttrPin = 4,
		
		ppcbAttrVia = 8,
		
		ppcbAttrPCB = 16,
		
		ppcbAttrPartType = 32,
		
		ppcbAttrDecal = 64,

		/// <summary>
		/// NetClass is the eighth bit. OR-ing all eight single bits gives 255, while All is -1, so
		/// the two are different numbers even though both include every listed kind.
		/// </summary>
		ppcbAttrNetClass = 128,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbBondPadEdge
    /// </summary>
    public enum PPcbBondPadEdge
	{
		
		/// <summary>
		/// Unknown is 0, so a zeroed or default edge value reads as Unknown. The four sides follow
		/// as 1 to 4.
		/// </summary>
		ppcbBondPadEdgeUnknown = 0,
		
		ppcbBondPadEdgeLeft = 1,
		
		ppcbBondPadEdgeTop = 2,
		
		ppcbBondPadEdgeRight = 3,

		ppcbBondPadEdgeBottom = 4,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbBondPadShape
    /// </summary>
    public enum PPcbBondPadShape
	{
		
		/// <summary>
		/// As with the edge enum, the zero value is Unknown, so an unset shape is not read as
		/// Rectangle.
		/// </summary>
		ppcbBondPadShapeUnknown = 0,
		
		ppcbBondPadShapeRectangle = 1,

		ppcbBondPadShapeOval = 2,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbDRCMode
    /// </summary>
    public enum PPcbDRCMode
	{
		
		/// <summary>
		/// None (0) and Off (1) are separate members with different values, so a switch on this
		/// mode sees them as distinct cases. The remaining modes run from 2 to 4.
		/// </summary>
		ppcbDRCNone = 0,
		
		ppcbDRCOff = 1,
		
		ppcbDRCWarn = 2,
		
		ppcbDRCIgnoreClearance = 3,

		ppcbDRCPrevent = 4,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbDrawingType
    /// </summary>
    public enum PPcbDrawingType
	{
		
		/// <summary>
		/// The values are not contiguous: 2, 4 and 5 have no member. Casting an arbitrary integer
		/// between 0 and 9 can therefore give a value with no name here, and Enum.IsDefined tells
		/// whether a number matches a member.
		/// </summary>
		ppcbDrw2Dline = 0,
		
		ppcbDrwBoard = 1,
		
		ppcbDrwCopper = 3,
		
		ppcbDrwCopperPour = 6,
		
		ppcbDrwCopperHatch = 7,
		
		ppcbDrwCopperThermal = 8,

		ppcbDrwKeepout = 9,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbGridType
    /// </summary>
    public enum PPcbGridType
	{
		
		/// <summary>
		/// All is 9999, a sentinel outside the 0 to 3 range of the other members, not a bit mask.
		/// It cannot be combined with other members by OR, and None stays 0 as the default value.
		/// </summary>
		ppcbGridAll = 9999,

		ppcbGridNone = 0,
		
		ppcbGridDesign = 1,
		
		ppcbGridVia = 2,

		ppcbGridDisplay = 3,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbHorizontalJustification
    /// </summary>
    public enum PPcbHorizontalJustification
	{
		
		/// <summary>
		/// The three horizontal justifications run from 0 to 2. The vertical enum reuses the same
		/// numbers, so a value cast through int from one enum to the other keeps its number but
		/// changes its meaning.
		/// </summary>
		ppcbJustifyLeft = 0,
		
		ppcbJustifyHCenter = 1,

		ppcbJustifyRight = 2,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbImportLibMode
    /// </summary>
    public enum PPcbImportLibMode
	{
		
		/// <summary>
		/// The modes start at 1 and there is no zero member, so default(PPcbImportLibMode) is a
		/// value with no name here. ImportLibraryItems2 defaults its mode argument to
		/// SilentOverwrite, so a call that omits it passes 1.
		/// </summary>
		ppcbImportLibModeSilentOverwrite = 1,
		
		ppcbImportLibModeNoLocalOverwrite = 2,
		
		ppcbImportLibModeNoGlobalOverwrite = 3,
		
		ppcbImportLibModePromptLocalOverwrite = 4,

		ppcbImportLibModePromptGlobalOverwrite = 5,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbLabelDisplayMode
    /// </summary>
    public enum PPcbLabelDisplayMode
	{
		
		/// <summary>
		/// Display modes run from 0 to 3, with None as the zero and default value.
		/// </summary>
		ppcbLabelDisplayNone = 0,
		
		ppcbLabelDisplayValue = 1,
		
		ppcbLabelDisplayNameAndValue = 2,

		ppcbLabelDisplayFullNameAndValue = 3,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbLabelType
    /// </summary>
    public enum PPcbLabelType
	{
		
		/// <summary>
		/// RefDesignator is 0, so an uninitialized label type reads as RefDesignator rather than
		/// PartType or Attribute.
		/// </summary>
		ppcbLabelTypeRefDesignator = 0,
		
		ppcbLabelTypePartType = 1,

		ppcbLabelTypeAttribute = 2,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbLayerType
    /// </summary>
    public enum PPcbLayerType
	{
		
		/// <summary>
		/// As in the grid enum, All is the sentinel 9999, Unknown is 0 and the concrete layer kinds
		/// run from 1 to 8. The members are single choices, not a bit mask.
		/// </summary>
		ppcbLayerAll = 9999,

		ppcbLayerUnknown = 0,
		
		ppcbLayerComponent = 1,
		
		ppcbLayerRouting = 2,
		
		ppcbLayerDrill = 3,
		
		ppcbLayerSilkscreen = 4,
		
		ppcbLayerPasteMask = 5,
		
		ppcbLayerSolderMask = 6,
		
		ppcbLayerAssembly = 7,

		ppcbLayerGeneral = 8,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbLibraryItemType
    /// </summary>
    public enum PPcbLibraryItemType
	{
		
		/// <summary>
		/// All (9999) is the default type argument of GetLibraryItems, so a call that omits the
		/// type passes 9999. PartType is 0, so a zero-initialized variable passed explicitly
		/// selects PartType, not All.
		/// </summary>
		ppcbLibraryItemTypeAll = 9999,

		ppcbLibraryItemTypePartType = 0,
		
		ppcbLibraryItemTypeDecal = 1,
		
		ppcbLibraryItemTypeLogicDrawing = 2,

		ppcbLibraryItemTypeDrawing = 3,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbMeasureFormat
    /// </summary>
    public enum PPcbMeasureFormat
	{
		
		/// <summary>
		/// Standard is 0 and is the default Format argument of MeasureClass.get_Prefix, so calling
		/// it with no argument passes 0.
		/// </summary>
		ppcbMeasureFormatStandard = 0,
		
		ppcbMeasureFormatCurrent = 1,
		
		ppcbMeasureFormatShort = 2,

		ppcbMeasureFormatLong = 3,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbNudgeMode
    /// </summary>
    public enum PPcbNudgeMode
	{
		
		/// <summary>
		/// As in the DRC mode, None (0) and Off (1) are distinct values. Auto is the highest value,
		/// at 3.
		/// </summary>
		ppcbNudgeNone = 0,
		
		ppcbNudgeOff = 1,
		
		ppcbNudgeWarn = 2,

		ppcbNudgeAuto = 3,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbObjectType
    /// </summary>
    public enum PPcbObjectType
	{
		
		/// <summary>
		/// All is the sentinel 9999 and Unknown is 0. The concrete kinds from Component at 1
		/// through Objects at 30 have no gaps, so Enum.IsDefined returns true for every integer
		/// from 0 to 30 and for 9999, and false for anything else.
		/// </summary>
		ppcbObjectTypeAll = 9999,

		ppcbObjectTypeUnknown = 0,
		
		ppcbObjectTypeComponent = 1,
		
		ppcbObjectTypeNet = 2,
		
		ppcbObjectTypePin = 3,
		
		ppcbObjectTypeVia = 4,
		
		ppcbObjectTypeConnection = 5,
		
		ppcbObjectTypeRouteSegment = 6,
		
		ppcbObjectTypeJumper = 7,
		
		ppcbObjectTypePartType = 8,
		
		ppcbObjectTypeCBP = 9,
		
		ppcbObjectTypeSBP = 10,
		
		ppcbObjectTypeWirebond = 11,
		
		ppcbObjectTypeNetClass = 12,
		
		ppcbObjectTypeDrawing = 13,
		
		ppcbObjectTypeText = 14,
		
		ppcbObjectTypeLabel = 15,
		
		ppcbObjectTypePolyline = 16,
		
		ppcbObjectTypeCircle = 17,
		
		ppcbObjectTypeLibrary = 18,
		
		ppcbObjectTypeLibraryItem = 19,
		
		ppcbObjectTypeApplication = 20,
		
		ppcbObjectTypeAttribute = 21,
		
		ppcbObjectTypeAttributeType = 22,
		
		ppcbObjectTypeDocument = 23,
		
		ppcbObjectTypeMeasure = 24,
		
		ppcbObjectTypeView = 25,
		
		ppcbObjectTypeAssemblyOptions = 26,
		
		ppcbObjectTypeAttributes = 27,
		
		ppcbObjectTypeAttributeTypes = 28,
		
		ppcbObjectTypeDecal = 29,

		ppcbObjectTypeObjects = 30,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbOriginType
    /// </summary>
    public enum PPcbOriginType
	{
		
		/// <summary>
		/// Design is 0. It is the default origin on the Text position, mirror and orientation
		/// accessors and on the Polyline points and center getters, so omitting origin passes 0.
		/// </summary>
		ppcbOriginTypeDesign = 0,

		ppcbOriginTypeParent = 1,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbOutlineType
    /// </summary>
    public enum PPcbOutlineType
	{
		
		/// <summary>
		/// The three outline kinds run from 0 to 2, with Center as the zero and default value.
		/// </summary>
		ppcbOutlineTypeCenter = 0,
		
		ppcbOutlineTypeOuter = 1,

		ppcbOutlineTypeInner = 2,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbPinElectricalType
    /// </summary>
    public enum PPcbPinElectricalType
	{
		
		/// <summary>
		/// The electrical types form a contiguous run from Unknown at 0 to Ground at 9, so a range
		/// check from 0 to 9 matches exactly the defined members.
		/// </summary>
		ppcbElectricalTypeUnknown = 0,
		
		ppcbElectricalTypeSource = 1,
		
		ppcbElectricalTypeBidirectional = 2,
		
		ppcbElectricalTypeOpenCollector = 3,
		
		ppcbElectricalTypeOrTieableSource = 4,
		
		ppcbElectricalTypeTristate = 5,
		
		ppcbElectricalTypeLoad = 6,
		
		ppcbElectricalTypeTerminator = 7,
		
		ppcbElectricalTypePower = 8,

		ppcbElectricalTypeGround = 9,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbRightReadingStatus
    /// </summary>
    public enum PPcbRightReadingStatus
	{
		
		/// <summary>
		/// None is 0, so an unset status reads as None. Orthogonal and Angled follow as 1 and 2.
		/// </summary>
		ppcbRightReadingNone = 0,
		
		ppcbRightReadingOrthogonal = 1,

		ppcbRightReadingAngled = 2,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbSegmentType
    /// </summary>
    public enum PPcbSegmentType
	{
		
		/// <summary>
		/// Unknown is 0, so only Line (1) and Arc (2) name a concrete segment kind.
		/// </summary>
		ppcbSegmentUnknown = 0,
		
		ppcbSegmentLine = 1,

		ppcbSegmentArc = 2,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbShapeType
    /// </summary>
    public enum PPcbShapeType
	{
		
		/// <summary>
		/// The four shape kinds run from 0 to 3, with Open as the zero and default value.
		/// </summary>
		ppcbShapeTypeOpen = 0,
		
		ppcbShapeTypeHollow = 1,
		
		ppcbShapeTypeFilled = 2,

		ppcbShapeTypeVoid = 3,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbTestPointType
    /// </summary>
    public enum PPcbTestPointType
	{
		
		/// <summary>
		/// None is 0, and the two layer members are 1 and 2. They are single choices, not bits, so
		/// 3 names no member.
		/// </summary>
		ppcbTestPointNone = 0,
		
		ppcbTestPointTopLayer = 1,

		ppcbTestPointBottomLayer = 2,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbUnit
    /// </summary>
    public enum PPcbUnit
	{
		
		/// <summary>
		/// Current is 0 and is the default unit argument of every measurement method on the
		/// Wirebond, Pin, Polyline, RouteSegment, SBP, Text and Via types, so omitting the unit
		/// passes 0. The explicit units run from Database at 1 to Metric at 4.
		/// </summary>
		ppcbUnitCurrent = 0,
		
		ppcbUnitDatabase = 1,
		
		ppcbUnitMils = 2,
		
		ppcbUnitInch = 3,

		ppcbUnitMetric = 4,

	}
	
	
	/// <summary>
    /// Represents the enum PPcbVerticalJustification
    /// </summary>
    public enum PPcbVerticalJustification
	{
		
		/// <summary>
		/// Top is 0, the same zero value as Left in the horizontal enum. VCenter and Bottom follow
		/// at 1 and 2.
		/// </summary>
		ppcbJustifyTop = 0,
		
		ppcbJustifyVCenter = 1,

		ppcbJustifyBottom = 2,

	}
	
	
	/// <summary>
    /// Represents the interface PowerPCBWirebond
    /// </summary>
	[ComImport]
    [Guid("20A2BB64-E608-11D3-93B5-3282A8000000")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IPowerPCBWirebond
	{
		/// <summary>
        /// PowerPCBWirebond.get_StartY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(36007)]
		double get_StartY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBWirebond.get_EndX
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(36008)]
		double get_EndX([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBWirebond.get_EndY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(36009)]
		double get_EndY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBWirebond.get_StartOffsetX
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(36010)]
		double get_StartOffsetX([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBWirebond.get_StartOffsetY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(36011)]
		double get_StartOffsetY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBWirebond.get_EndOffsetX
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(36012)]
		double get_EndOffsetX([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBWirebond.get_EndOffsetY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(36013)]
		double get_EndOffsetY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
	}
	
	/// <summary>
    /// Represents the coclass Pin
    /// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
    [Guid("0821EF1B-B880-11CF-8268-0020AF937987")]
    public partial class PinClass : IPowerPCBPin, Pin
	{
		/// <summary>
        /// PowerPCBPin.get_PositionY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(16005)]
		public virtual extern double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBPin.get_DrillSize
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(16006)]
		public virtual extern double get_DrillSize([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBPin.get_SlotLength
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(16019)]
		public virtual extern double get_SlotLength([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBPin.get_SlotOffset
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(16020)]
		public virtual extern double get_SlotOffset([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
	}
	
	/// <summary>
    /// Represents the coclass Polyline
    /// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("20A2BB69-E608-11D3-93B5-3282A8000000")]
	[ClassInterface(ClassInterfaceType.None)]
    public partial class PolylineClass : IPowerPCBPolyline, Polyline
	{
		/// <summary>
        /// PowerPCBPolyline.get_Points
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(38008)]
		[return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_Points([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		
		/// <summary>
        /// PowerPCBPolyline.get_CenterX
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(38009)]
		public virtual extern double get_CenterX([In] int corner, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		
		/// <summary>
        /// PowerPCBPolyline.get_CenterY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(38010)]
		public virtual extern double get_CenterY([In] int corner, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		
		/// <summary>
        /// PowerPCBPolyline.get_Radius
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(38011)]
		public virtual extern double get_Radius([In] int corner, [In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
	}
	
	/// <summary>
    /// Represents the coclass RouteSegment
    /// </summary>
	[ComImport]
    [Guid("0821EF20-B880-11CF-8268-0020AF937987")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
    public partial class RouteSegmentClass : IPowerPCBRouteSegment, RouteSegment
	{
		/// <summary>
        /// PowerPCBRouteSegment.get_Length
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(22009)]
		public virtual extern double get_Length([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBRouteSegment.get_Points
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(22010)]
		[return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_Points([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
	}
	
	/// <summary>
    /// Represents the coclass SBP
    /// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
    [Guid("20A2BB61-E608-11D3-93B5-3282A8000000")]
    public partial class SBPClass : IPowerPCBSBP, SBP
	{
		/// <summary>
        /// PowerPCBSBP.get_PositionY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(35007)]
		public virtual extern double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBSBP.get_Length
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(35009)]
		public virtual extern double get_Length([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBSBP.get_width
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(35010)]
		public virtual extern double get_width([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
	}
	
	/// <summary>
    /// Represents the coclass Text
    /// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
    [Guid("20A2BB71-E608-11D3-93B5-3282A8000000")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class TextClass : IPowerPCBText, Text
	{
		/// <summary>
        /// PowerPCBText.get_PositionX
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42001)]
		public virtual extern double get_PositionX([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		
		/// <summary>
        /// PowerPCBText.set_PositionX
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42001)]
		public virtual extern void set_PositionX([In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double px);
		
		/// <summary>
        /// PowerPCBText.get_PositionY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42002)]
		public virtual extern double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		
		/// <summary>
        /// PowerPCBText.set_PositionY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42002)]
		public virtual extern void set_PositionY([In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double py);
		
		/// <summary>
        /// PowerPCBText.get_Height
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42003)]
		public virtual extern double get_Height([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBText.set_Height
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42003)]
		public virtual extern void set_Height([In, Optional, DefaultParameterValue(PPcbUnit.ppcbUnitCurrent)] PPcbUnit unit, [In] double Height);
		
		/// <summary>
        /// PowerPCBText.get_Mirror
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42004)]
		public virtual extern bool get_Mirror([In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		
		/// <summary>
        /// PowerPCBText.set_Mirror
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42004)]
		public virtual extern void set_Mirror([In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] bool result);
		
		/// <summary>
        /// PowerPCBText.get_Orientation
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42005)]
		public virtual extern double get_Orientation([In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
		
		/// <summary>
        /// PowerPCBText.set_Orientation
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(42005)]
		public virtual extern void set_Orientation([In, Optional, DefaultParameterValue(PPcbOriginType.ppcbOriginTypeDesign)] PPcbOriginType origin, [In] double result);
		
		/// <summary>
        /// PowerPCBText.Delete
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809353)]
		public virtual extern bool Delete();
	}
	
	/// <summary>
    /// Represents the coclass Via
    /// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
    [Guid("0821EF1C-B880-11CF-8268-0020AF937987")]
    public partial class ViaClass : IPowerPCBVia, Via
	{
		/// <summary>
        /// PowerPCBVia.get_PositionY
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(17005)]
		public virtual extern double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
		
		/// <summary>
        /// PowerPCBVia.get_DrillSize
        /// </summary>
		[System.Runtime.CompilerServices.MethodImpl(MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName()]
		[DispId(17006)]
		public virtual extern double get_DrillSize([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
	}
}
