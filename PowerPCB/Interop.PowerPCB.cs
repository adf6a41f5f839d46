/*
 * Declares managed views of more COM objects: the application object, three collections (assembly
 * options, attribute types, attributes), and CBPClass and CircleClass, which expose read-only
 * measurements. Every method is an extern InternalCall that the runtime's COM interop routes to
 * the server by DispId, so behaviour lives in the server. This code fixes names, argument order,
 * defaults and marshalling. The application object is also the event source for
 * _PowerPCBAppEvents, and its hidden sink methods hand out int IDs that the other sink calls take
 * back. The collections share one shape: an enumerator for foreach, VARIANT-indexed lookup and
 * removal, and Merge, Reset, Select and Sort.
 */
namespace PowerPCB
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    [ComImport()]
    [Guid("0821EF01-B880-11CF-8268-0020AF937987")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("PowerPCB._PowerPCBAppEvents\0\0")]
    public partial class ApplicationClass : IPowerPCBApp, Application, _PowerPCBAppEvents_Event
    {
        /// <summary>
        /// Implemented explicitly, so it can be called only through an IPowerPCBApp reference, e.g.
        /// ((IPowerPCBApp)app).OpenDocument(path). The same names appear as methods of the outgoing
        /// _PowerPCBAppEvents interface. The filename goes as a BSTR and a Document interface comes
        /// back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10500)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern Document IPowerPCBApp.OpenDocument([MarshalAs(UnmanagedType.BStr), In()]string filename);

        /// <summary>
        /// Also explicit, so it is reached the same way through IPowerPCBApp.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10501)]
        extern void IPowerPCBApp.Quit();

        /// <summary>
        /// Both strings are sent as BSTRs, the file first and then the macro name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10502)]
        public virtual extern void RunMacro([MarshalAs(UnmanagedType.BStr), In()]string filename, [MarshalAs(UnmanagedType.BStr), In()]string macroname);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10507)]
        public virtual extern void LockServer();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10508)]
        public virtual extern void UnlockServer();

        /// <summary>
        /// FHidden on this and the other Process, sink, MRU, Execute and welcome-screen members
        /// only hides them from type library browsers. C# callers can still invoke them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10509)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void ProcessCommand([In()]int ID);

        /// <summary>
        /// value is an optional VARIANT with no default. C# fills an omitted value with
        /// Type.Missing, which interop sends as an absent argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10510)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void ProcessParameter([In()]int ID, [Optional(), MarshalAs(UnmanagedType.Struct), In()]object value);

        /// <summary>
        /// x and y share the unit given last, which defaults to ppcbUnitCurrent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10511)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void ProcessPointer([In()]int ID, [In()]double x, [In()]double y, [In()]PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);

        /// <summary>
        /// The sink is passed as IDispatch. The returned int is the sinkID that UnRegisterSink,
        /// RegisterSinkNotification and UnRegisterSinkNotification take.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(10503)]
        public virtual extern int RegisterSink([MarshalAs(UnmanagedType.IDispatch), In()]object sink);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(10505)]
        public virtual extern void UnRegisterSink([In()]int sinkID);

        /// <summary>
        /// Pairs a sink ID from RegisterSink with an event ID. Both ints are passed through
        /// unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10504)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void RegisterSinkNotification([In()]int sinkID, [In()]int eventID);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(10506)]
        public virtual extern void UnRegisterSinkNotification([In()]int sinkID, [In()]int eventID);

        /// <summary>
        /// Both BSTRs are compared inside the server, and its int result is returned as is.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10512)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern int StrNumCmp([MarshalAs(UnmanagedType.BStr), In()]string str1, [MarshalAs(UnmanagedType.BStr), In()]string str2);

        /// <summary>
        /// Both parameters are optional and their defaults are given by attribute. The method has
        /// the same name as its returned interface type, and C# tells them apart by context.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10513)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Measure Measure([Optional(), DefaultParameterValue("") , MarshalAs(UnmanagedType.Struct), In()]object value, [MarshalAs(UnmanagedType.BStr), In()]string DefaultUnit = "");

        /// <summary>
        /// Called with no arguments, it asks for ppcbLibraryItemTypeAll. The result is the same
        /// objects collection type that objectsClass implements.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10514)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern objects GetLibraryItems([In()]PPcbLibraryItemType type = PPcbLibraryItemType.ppcbLibraryItemTypeAll, [MarshalAs(UnmanagedType.BStr), In()]string Name = "");

        /// <summary>
        /// Neither parameter carries In, but a BSTR and an interface pointer are still passed into
        /// the server by default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10515)]
        public virtual extern void ExportLibraryItems([MarshalAs(UnmanagedType.BStr)]string filename, [MarshalAs(UnmanagedType.Interface)]objects pLibItems);

        /// <summary>
        /// Both arguments are required. bReplaceExistedLib has no default, so the caller must
        /// always state it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10516)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Library CreateLibrary([MarshalAs(UnmanagedType.BStr), In()]string filename, [In()]bool bReplaceExistedLib);

        /// <summary>
        /// Read-only indexed property: idx selects the entry and a BSTR is returned.
        /// get_MRU_EntryDisp has the same shape under its own DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        [DispId(10517)]
        public virtual extern string get_MRU_Entry([In()]int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(10520)]
        [SpecialName]
        public virtual extern string get_MRU_EntryDisp([In()]int idx);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(10519)]
        public virtual extern void Execute([MarshalAs(UnmanagedType.BStr), In()]string filename, [MarshalAs(UnmanagedType.BStr), In()]string arg);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(10521)]
        public virtual extern void OnDisableWelcomeScreen([MarshalAs(UnmanagedType.Struct), In()]object value);

        /// <summary>
        /// Public and not explicit, unlike OpenDocument. It takes a BSTR filename in and returns a
        /// Document interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10522)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Document OpenDocumentWS([MarshalAs(UnmanagedType.BStr), In()]string filename);
    }
    
    /// <summary>
    /// Delete and Remove have identical signatures but different DispIds (23501 and 23503), so they
    /// are distinct server members.
    /// </summary>
    [ComImport()]
    [Guid("0821EF17-B880-11CF-8268-0020AF937987")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class AssemblyOptionsClass : IPowerPCBAssOpts, AssemblyOptions, System.Collections.IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23500)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Document Add([MarshalAs(UnmanagedType.BStr), In()]string Name);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23501)]
        public virtual extern void Delete([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23009)]
        [SpecialName]
        public virtual extern PPcbObjectType get_ItemType([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23010)]
        [SpecialName]
        public virtual extern int get_Next([In()]int index, [In()]PPcbObjectType type);

        /// <summary>
        /// Merge is typed to this collection's own interface, AssemblyOptions. Each collection here
        /// accepts only its own kind.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23502)]
        public virtual extern void Merge([MarshalAs(UnmanagedType.Interface), In()]AssemblyOptions objects);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23503)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23504)]
        public virtual extern void Reset();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23505)]
        public virtual extern void Select([In()]bool bSelect = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23506)]
        public virtual extern void Sort();
    }
    
    /// <summary>
    /// FHidden on the class itself marks the type as hidden in browsers. It is still creatable,
    /// because FCanCreate is also set.
    /// </summary>
    [ComImport()]
    [Guid("0821EF2E-B880-11CF-8268-0020AF937987")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public class AttributeTypesClass : IPowerPCBAttrTypes, AttributeTypes, System.Collections.IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32500)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern AttributeType Add([MarshalAs(UnmanagedType.BStr), In()]string Name);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32501)]
        public virtual extern void Delete([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32009)]
        [SpecialName]
        public virtual extern PPcbObjectType get_ItemType([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32010)]
        [SpecialName]
        public virtual extern int get_Next([In()]int index, [In()]PPcbObjectType type);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32502)]
        public virtual extern void Merge([MarshalAs(UnmanagedType.Interface), In()]AttributeTypes attrTypes);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32503)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32504)]
        public virtual extern void Reset();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32505)]
        public virtual extern void Select([In()]bool bSelect = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32506)]
        public virtual extern void Sort();
    }
    
    [ComImport()]
    [Guid("0821EF1E-B880-11CF-8268-0020AF937987")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class AttributesClass : IPowerPCBAttrs, Attributes, System.Collections.IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Name is required. value is an optional VARIANT that becomes Type.Missing when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19500)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Attribute Add([MarshalAs(UnmanagedType.BStr), In()]string Name, [Optional(), MarshalAs(UnmanagedType.Struct), In()]object value);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19501)]
        public virtual extern void Delete([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19007)]
        [SpecialName]
        public virtual extern PPcbObjectType get_ItemType([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19008)]
        [SpecialName]
        public virtual extern int get_Next([In()]int index, [In()]PPcbObjectType type);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19502)]
        public virtual extern void Merge([MarshalAs(UnmanagedType.Interface), In()]Attributes attrs);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19503)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In()]object index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19504)]
        public virtual extern void Reset();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19505)]
        public virtual extern void Select([In()]bool bSelect = true);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(19506)]
        public virtual extern void Sort();
    }
    
    /// <summary>
    /// All three are getters with an optional unit. C# is case-sensitive, so the accessor is
    /// get_width as declared, not get_Width.
    /// </summary>
    [ComImport()]
    [Guid("20A2BB63-E608-11D3-93B5-3282A8000000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class CBPClass : IPowerPCBCBP, CBP
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34007)]
        [SpecialName]
        public virtual extern double get_PositionY([In()]PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34009)]
        [SpecialName]
        public virtual extern double get_Length([In()]PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(34010)]
        [SpecialName]
        public virtual extern double get_width([In()]PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);
    }
    
    [ComImport()]
    [Guid("20A2BB6B-E608-11D3-93B5-3282A8000000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class CircleClass : IPowerPCBCircle, Circle
    {
        /// <summary>
        /// Radius takes only a unit, while the centre getters also take an origin.
        /// get_CenterX(origin: o) therefore sends ppcbUnitCurrent together with o.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(39007)]
        [SpecialName]
        public virtual extern double get_Radius([In()]PPcbUnit unit = PPcbUnit.ppcbUnitCurrent);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(39008)]
        [SpecialName]
        public virtual extern double get_CenterX([In()]PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In()]PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(39009)]
        [SpecialName]
        public virtual extern double get_CenterY([In()]PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In()]PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
    }
}
