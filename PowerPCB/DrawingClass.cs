/*
 * Exposes a COM drawing object as a runtime-callable class whose single extern getter is forwarded
 * to COM by its DispId.
 */
namespace PowerPCB
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("20A2BB6F-E608-11D3-93B5-3282A8000000"), TypeLibType((short) 2), ClassInterface((short) 0), ComImport]
    public class DrawingClass : IPowerPCBDrawing, Drawing
    {
        /// <summary>
        /// Unlike the component's getter, this one also takes an origin, which defaults to the
        /// design origin.
        /// </summary>
        [DispId(40006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_PositionY([In] PPcbUnit unit = PPcbUnit.ppcbUnitCurrent, [In] PPcbOriginType origin = PPcbOriginType.ppcbOriginTypeDesign);
    }
}
