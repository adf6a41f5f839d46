namespace BlazeRouter {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Collections;
    
    
    /// <summary>
    /// Coclass BlazeRouter.objectsClass
    /// 
    /// UUID: DD7B1304-7A37-11D2-B1B5-000000000000
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("DD7B1304-7A37-11D2-B1B5-000000000000")]
    [ClassInterface(ClassInterfaceType.None)]
    public class objectsClass : IBlazeRouterObjects, objects, IEnumerable {
        
        /// <summary>
        /// Getter Property for Member BlazeRouter.objects.ItemType
        /// 
        /// Return type: BlazeRouter.BlazeObjectType
        /// 
        /// DISPID: 13004
        /// </summary>
        [DispId(13004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern BlazeObjectType get_ItemType([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Getter Property for Member BlazeRouter.objects.Next
        /// 
        /// Return type: int
        /// 
        /// DISPID: 13005
        /// </summary>
        [DispId(13005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_Next([In()] int index, [In()] BlazeObjectType Type);
        
        /// <summary>
        /// Member BlazeRouter.objects._NewEnum
        /// 
        /// Return type: [MarshalAs(UnmanagedType.CustomMarshaler)] System.Collections.IEnumerator
        /// 
        /// DISPID: -4
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        
        /// <summary>
        /// Member BlazeRouter.objects.Add
        /// 
        /// Return type: void
        /// 
        /// DISPID: 13500
        /// </summary>
        [DispId(13500)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.IDispatch)] object pObject);
        
        /// <summary>
        /// Member BlazeRouter.objects.Merge
        /// 
        /// Return type: void
        /// 
        /// DISPID: 13501
        /// </summary>
        [DispId(13501)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Merge([In()] [MarshalAs(UnmanagedType.Interface)] objects objects);
        
        /// <summary>
        /// Member BlazeRouter.objects.Remove
        /// 
        /// Return type: void
        /// 
        /// DISPID: 13502
        /// </summary>
        [DispId(13502)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Member BlazeRouter.objects.Reset
        /// 
        /// Return type: void
        /// 
        /// DISPID: 13503
        /// </summary>
        [DispId(13503)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Reset();
        
        /// <summary>
        /// Member BlazeRouter.objects.Select
        /// 
        /// Return type: void
        /// 
        /// Parameters:
        ///    bSelect: Optional, defaults to true
        /// 
        /// DISPID: 13504
        /// </summary>
        [DispId(13504)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Select([In()] bool bSelect=true);
        
        /// <summary>
        /// Member BlazeRouter.objects.Sort
        /// 
        /// Return type: void
        /// 
        /// DISPID: 13505
        /// </summary>
        [DispId(13505)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Sort();
    }
}
