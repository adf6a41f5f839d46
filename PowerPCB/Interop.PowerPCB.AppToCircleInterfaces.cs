/*
 * Declares COM interfaces so managed code can call an application object, three collection objects
 * and two objects that report values in a chosen unit, with early binding. The first line silences
 * warnings about undocumented public members. No InterfaceType attribute is given, so the runtime
 * treats each interface as dual and calls members through vtable slots in declaration order, which
 * means the members must keep the order shown. IPowerPCBAssOpts, IPowerPCBAttrTypes and
 * IPowerPCBAttrs share one shape: an enumerator for foreach, then Add, Delete, get_ItemType,
 * get_Next, Merge, Remove, Reset, Select and Sort. Strings travel as BSTRs, object parameters as
 * VARIANTs and returned interfaces as runtime-callable wrappers.
 */
#pragma warning disable 1591

namespace PowerPCB
{

    /// <summary>
    /// Members take strings, ints, doubles and VARIANTs and return Document, Measure, objects and
    /// Library wrappers. Their DispIds span 10500 to 10522 but are not in declaration order:
    /// RegisterSink is 10503 yet sits after ProcessPointer at 10511. Late-bound callers use the
    /// DispId; early-bound calls use the slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("0821EF02-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibType(((short)(4160)))]
    public interface IPowerPCBApp
    {
        
        /// <summary>
        /// The filename goes out as a BSTR and the Document interface returned is wrapped for
        /// managed use. A null interface pointer from the server arrives as a null reference.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10500)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.Document OpenDocument([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename) ;
        
        /// <summary>
        /// Takes and returns nothing. As with every member here, a failing HRESULT is turned into a
        /// managed exception by the runtime.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10501)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Quit() ;
        
        /// <summary>
        /// Both strings are marshaled as BSTRs, and a null managed string becomes a null BSTR
        /// rather than an empty one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10502)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RunMacro([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string macroname) ;
        
        /// <summary>
        /// LockServer and UnlockServer carry DispIds 10507 and 10508 but sit between RunMacro
        /// (10502) and ProcessCommand (10509). Inserting or swapping members here would shift every
        /// later slot.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10507)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LockServer() ;
        
        [System.Runtime.InteropServices.DispId(10508)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnlockServer() ;
        
        /// <summary>
        /// ID is a plain 32-bit int passed by value, with no VARIANT wrapping.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10509)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ProcessCommand([System.Runtime.InteropServices.In()] int ID) ;
        
        /// <summary>
        /// value is Optional with no default. Leaving it out makes C# pass Type.Missing, which
        /// reaches the server as a VARIANT marking an omitted argument rather than as null.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10510)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ProcessParameter([System.Runtime.InteropServices.In()] int ID, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object value) ;
        
        /// <summary>
        /// The unit defaults to ppcbUnitCurrent, so ProcessPointer(id, 1.5, 2.0) sends 1.5 and 2.0
        /// together with ppcbUnitCurrent.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10511)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ProcessPointer([System.Runtime.InteropServices.In()] int ID, [System.Runtime.InteropServices.In()] double x, [System.Runtime.InteropServices.In()] double y, [System.Runtime.InteropServices.In()] PowerPCB.PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent) ;
        
        /// <summary>
        /// The sink is passed as an IDispatch pointer, so the server sees only the object's
        /// dispatch interface. The int returned is handed back unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10503)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RegisterSink([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object sink) ;
        
        /// <summary>
        /// Takes the int identifier as a plain value and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10505)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnRegisterSink([System.Runtime.InteropServices.In()] int sinkID) ;
        
        /// <summary>
        /// Both identifiers are plain ints. The matching UnRegisterSinkNotification below has the
        /// same two-int signature.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10504)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RegisterSinkNotification([System.Runtime.InteropServices.In()] int sinkID, [System.Runtime.InteropServices.In()] int eventID) ;
        
        [System.Runtime.InteropServices.DispId(10506)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnRegisterSinkNotification([System.Runtime.InteropServices.In()] int sinkID, [System.Runtime.InteropServices.In()] int eventID) ;
        
        /// <summary>
        /// Both strings go out as BSTRs, and the int comes back exactly as the server returns it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10512)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int StrNumCmp([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string str1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string str2) ;
        
        /// <summary>
        /// Measure() sends a VARIANT holding an empty string plus an empty DefaultUnit string. Any
        /// value the VARIANT marshaler accepts, such as a boxed double or a string, can be passed
        /// instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10513)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.Measure Measure([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue("")] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object value, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DefaultUnit = "") ;
        
        /// <summary>
        /// GetLibraryItems() sends ppcbLibraryItemTypeAll and an empty name, and returns the result
        /// wrapped as an objects interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10514)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.objects GetLibraryItems([System.Runtime.InteropServices.In()] PowerPCB.PPcbLibraryItemType type = PowerPCB.PPcbLibraryItemType.ppcbLibraryItemTypeAll, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name = "") ;
        
        /// <summary>
        /// An objects wrapper, such as one returned by GetLibraryItems, is handed back as its COM
        /// interface pointer. Without In attributes, these by-value parameters still marshal from
        /// caller to server only.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10515)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ExportLibraryItems([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PowerPCB.objects pLibItems) ;
        
        /// <summary>
        /// bReplaceExistedLib marshals as a VARIANT_BOOL, with true sent as -1 and false as 0.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10516)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.Library CreateLibrary([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, [System.Runtime.InteropServices.In()] bool bReplaceExistedLib) ;
        
        /// <summary>
        /// SpecialName marks this as an accessor. Because C# has no named indexed properties, it is
        /// called as get_MRU_Entry(idx) and yields a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10517)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get_MRU_Entry([System.Runtime.InteropServices.In()] int idx) ;
        
        /// <summary>
        /// Has the same shape as get_MRU_Entry under DispId 10520. It is declared before Execute
        /// even though Execute's DispId is 10519.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10520)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string get_MRU_EntryDisp([System.Runtime.InteropServices.In()] int idx) ;
        
        /// <summary>
        /// Both strings go out as BSTRs, and nothing is returned.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10519)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Execute([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string arg) ;
        
        /// <summary>
        /// The single value is sent as a VARIANT, so its exact type is whatever the caller boxes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10521)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OnDisableWelcomeScreen([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object value) ;
        
        /// <summary>
        /// Has the same signature as OpenDocument but its own DispId, 10522, and its own slot after
        /// OnDisableWelcomeScreen.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10522)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.Document OpenDocumentWS([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string filename) ;
        
        /// <summary>
        /// Unlike every other member of this interface it has neither a DispId nor a MethodImpl
        /// attribute, and it binds only by its slot after OpenDocumentWS. Only the put side is
        /// declared here, with value sent as a VARIANT.
        /// </summary>
        void set_Preference([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string name, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object value) ;

    }

    /// <summary>
    /// Inherits IEnumerable so a foreach over an instance uses the COM enumerator declared below.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("0821EF07-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibType(((short)(4160)))]
    public interface IPowerPCBAssOpts :  System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Redeclared with new so IEnumerable.GetEnumerator maps to this COM member. The custom
        /// marshaler converts the COM enumerator the server returns into an IEnumerator that
        /// foreach can drive.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(1)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator() ;
        
        /// <summary>
        /// Takes a name as a BSTR and returns a Document interface wrapper, not an element of this
        /// interface's own type.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23500)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.Document Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name) ;
        
        /// <summary>
        /// index travels as a VARIANT, so a boxed int or a string can be passed. How the server
        /// reads either one is not shown here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23501)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Delete([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        /// <summary>
        /// Takes the same VARIANT index as Delete and returns a PPcbObjectType value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23009)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.PPcbObjectType get_ItemType([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        /// <summary>
        /// Unlike get_ItemType, the index here is a plain int rather than a VARIANT. It is paired
        /// with a type filter and returns an int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23010)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_Next([System.Runtime.InteropServices.In()] int index, [System.Runtime.InteropServices.In()] PowerPCB.PPcbObjectType type) ;
        
        /// <summary>
        /// The other collection is passed as an AssemblyOptions interface pointer, so any wrapper
        /// of that type is accepted.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23502)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Merge([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PowerPCB.AssemblyOptions objects) ;
        
        [System.Runtime.InteropServices.DispId(23503)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        [System.Runtime.InteropServices.DispId(23504)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reset() ;
        
        /// <summary>
        /// Select() sends true, so deselecting requires passing false.
        /// </summary>
        [System.Runtime.InteropServices.DispId(23505)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select([System.Runtime.InteropServices.In()] bool bSelect = true) ;
        
        [System.Runtime.InteropServices.DispId(23506)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Sort() ;

    }

    /// <summary>
    /// Has the same members as IPowerPCBAssOpts, with DispIds in the 32000s. AttributeType and
    /// AttributeTypes take the place of Document and AssemblyOptions.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("0821EF2D-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibType(((short)(4176)))]
    public interface IPowerPCBAttrTypes :  System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Uses the same enumerator conversion as IPowerPCBAssOpts, so foreach works the same way
        /// here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(1)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator() ;
        
        /// <summary>
        /// Takes a name and returns an AttributeType wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32500)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.AttributeType Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name) ;
        
        [System.Runtime.InteropServices.DispId(32501)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Delete([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        /// <summary>
        /// The index is a VARIANT, as in the other collections, and the result is a PPcbObjectType.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32009)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.PPcbObjectType get_ItemType([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        [System.Runtime.InteropServices.DispId(32010)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_Next([System.Runtime.InteropServices.In()] int index, [System.Runtime.InteropServices.In()] PowerPCB.PPcbObjectType type) ;
        
        /// <summary>
        /// Accepts another AttributeTypes collection as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32502)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Merge([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PowerPCB.AttributeTypes attrTypes) ;
        
        [System.Runtime.InteropServices.DispId(32503)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        [System.Runtime.InteropServices.DispId(32504)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reset() ;
        
        /// <summary>
        /// The default is true, so Select() and Select(true) make the same call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(32505)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select([System.Runtime.InteropServices.In()] bool bSelect = true) ;
        
        [System.Runtime.InteropServices.DispId(32506)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Sort() ;

    }

    /// <summary>
    /// Has the same collection shape again, with DispIds in the 19000s, and get_ItemType and
    /// get_Next at 19007 and 19008. Its Add also takes an optional value.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("0821EF0E-B880-11CF-8268-0020AF937987")]
    [System.Runtime.InteropServices.TypeLibType(((short)(4160)))]
    public interface IPowerPCBAttrs :  System.Collections.IEnumerable
    {
        
        [System.Runtime.InteropServices.DispId(-4)]
        [System.Runtime.InteropServices.TypeLibFunc(((short)(1)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator() ;
        
        /// <summary>
        /// value is Optional with no default. Add(name) therefore passes Type.Missing, while
        /// Add(name, 5) sends a VARIANT holding the int 5.
        /// </summary>
        [System.Runtime.InteropServices.DispId(19500)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.Attribute Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object value) ;
        
        [System.Runtime.InteropServices.DispId(19501)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Delete([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        [System.Runtime.InteropServices.DispId(19007)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        PowerPCB.PPcbObjectType get_ItemType([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        [System.Runtime.InteropServices.DispId(19008)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int get_Next([System.Runtime.InteropServices.In()] int index, [System.Runtime.InteropServices.In()] PowerPCB.PPcbObjectType type) ;
        
        /// <summary>
        /// Accepts another Attributes collection as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(19502)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Merge([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] PowerPCB.Attributes attrs) ;
        
        [System.Runtime.InteropServices.DispId(19503)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index) ;
        
        [System.Runtime.InteropServices.DispId(19504)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reset() ;
        
        [System.Runtime.InteropServices.DispId(19505)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select([System.Runtime.InteropServices.In()] bool bSelect = true) ;
        
        [System.Runtime.InteropServices.DispId(19506)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Sort() ;

    }

    /// <summary>
    /// Declares only three read accessors, each defaulting its unit to ppcbUnitCurrent. No setters
    /// appear on this interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("20A2BB62-E608-11D3-93B5-3282A8000000")]
    [System.Runtime.InteropServices.TypeLibType(((short)(4160)))]
    public interface IPowerPCBCBP
    {
        
        /// <summary>
        /// get_PositionY() requests the value in ppcbUnitCurrent, and passing a unit asks for it in
        /// that unit instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(34007)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double get_PositionY([System.Runtime.InteropServices.In()] PowerPCB.PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent) ;
        
        [System.Runtime.InteropServices.DispId(34009)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double get_Length([System.Runtime.InteropServices.In()] PowerPCB.PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent) ;
        
        /// <summary>
        /// The member name is lower-case width, unlike the other accessors; callers must use it as
        /// spelled.
        /// </summary>
        [System.Runtime.InteropServices.DispId(34010)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double get_width([System.Runtime.InteropServices.In()] PowerPCB.PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent) ;

    }

    /// <summary>
    /// Declares three read accessors for the radius and centre coordinates, each taking a unit.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("20A2BB6A-E608-11D3-93B5-3282A8000000")]
    [System.Runtime.InteropServices.TypeLibType(((short)(4160)))]
    public interface IPowerPCBCircle
    {
        
        [System.Runtime.InteropServices.DispId(39007)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double get_Radius([System.Runtime.InteropServices.In()] PowerPCB.PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent) ;
        
        /// <summary>
        /// get_CenterX() sends ppcbUnitCurrent and ppcbOriginTypeDesign. To change only the origin,
        /// name it, as in get_CenterX(origin: someOrigin), and the unit keeps its default.
        /// </summary>
        [System.Runtime.InteropServices.DispId(39008)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double get_CenterX([System.Runtime.InteropServices.In()] PowerPCB.PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [System.Runtime.InteropServices.In()] PowerPCB.PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign) ;
        
        /// <summary>
        /// Takes the same defaults as get_CenterX under the next DispId, 39009.
        /// </summary>
        [System.Runtime.InteropServices.DispId(39009)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double get_CenterY([System.Runtime.InteropServices.In()] PowerPCB.PPcbUnit unit = PowerPCB.PPcbUnit.ppcbUnitCurrent, [System.Runtime.InteropServices.In()] PowerPCB.PPcbOriginType origin = PowerPCB.PPcbOriginType.ppcbOriginTypeDesign) ;

    }
}
