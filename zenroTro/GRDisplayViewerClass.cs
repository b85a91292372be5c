/*
 * Wraps a COM grid viewer for a GridppReport and exposes its selected row and column, scroll
 * positions, sort column, column visibility, margins and header/footer switches. Because the class
 * is ComImport, creating it asks COM to create the component with the class Guid. Every member is
 * extern, so each property access or method call is forwarded to that object by its DispId and no
 * logic runs in managed code. The component keeps all of the viewer state, and its events reach
 * managed handlers through _IGRDisplayViewerEvents.
 */
namespace zenroTro {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// The CoClass GRDisplayViewerClass.
    /// </summary>
    [ComSourceInterfaces(typeof(zenroTro._IGRDisplayViewerEvents))]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("613F3AE0-D4EB-4F9F-B750-576C0970034E")]
    [ComImport()]
    public class GRDisplayViewerClass : IGRDisplayViewer, GRDisplayViewer, _IGRDisplayViewerEvents_Event {
        
        /// <summary>
        /// Report is passed as a COM interface pointer in both directions, so the value assigned
        /// must be a COM object that implements GridppReport.
        /// </summary>
        [DispId(1)]
        public virtual extern GridppReport Report { [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(1)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        /// <summary>
        /// The wrapper does no range check on the selected row number, so any int is passed through
        /// to the component unchanged.
        /// </summary>
        [DispId(4)]
        public virtual extern int SelRowNo { [DispId(4)] get; [DispId(4)] [param: In] set; }
        [DispId(5)]
        public virtual extern int SelColumnNo { [DispId(5)] get; [DispId(5)] [param: In] set; }
        /// <summary>
        /// The scroll positions are 32-bit ints, unlike the 16-bit coordinates that the hit-test
        /// methods take.
        /// </summary>
        [DispId(6)]
        public virtual extern int VScrollPos { [DispId(6)] get; [DispId(6)] [param: In] set; }
        [DispId(7)]
        public virtual extern int HScrollPos { [DispId(7)] get; [DispId(7)] [param: In] set; }
        /// <summary>
        /// RowCount has only a getter, so managed code can read it but cannot assign it.
        /// </summary>
        [DispId(8)]
        public virtual extern int RowCount { [DispId(8)] get; }
        [DispId(9)]
        public virtual extern int SortColumnNo { [DispId(9)] get; [DispId(9)] [param: In] set; }
        /// <summary>
        /// -504 is the standard OLE dispatch id for a control's BorderStyle property, and
        /// ComAliasName keeps the enum's type library alias.
        /// </summary>
        [DispId(-504), ComAliasName("zenroTro.GRViewerBorderStyle")]
        public virtual extern GRViewerBorderStyle BorderStyle { [DispId(-504)] [return: ComAliasName("zenroTro.GRViewerBorderStyle")] get; [DispId(-504)] [param: In, ComAliasName("zenroTro.GRViewerBorderStyle")] set; }
        
        /// <summary>
        /// Refresh, Start and Stop take no arguments, and the runtime routes each call to the COM
        /// object by its DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern void Refresh();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern void Start();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern void Stop();
        
        /// <summary>
        /// The four hit-test methods take 16-bit coordinates, so a position outside the short range
        /// (-32768 to 32767) cannot be passed without truncation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(24)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IGRControl GetControlFromPos([In()] [MarshalAs(UnmanagedType.I2)] short xPos, [In()] [MarshalAs(UnmanagedType.I2)] short yPos);
        
        /// <summary>
        /// The section hit test follows the same pattern as GetControlFromPos, and the four hit
        /// tests use consecutive DispIds from 24 to 27.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(25)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IGRSection GetSectionFromPos([In()] [MarshalAs(UnmanagedType.I2)] short xPos, [In()] [MarshalAs(UnmanagedType.I2)] short yPos);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(26)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IGRColumnContentCell GetContentCellFromPos([In()] [MarshalAs(UnmanagedType.I2)] short xPos, [In()] [MarshalAs(UnmanagedType.I2)] short yPos);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(27)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IGRColumnTitleCell GetTitleCellFromPos([In()] [MarshalAs(UnmanagedType.I2)] short xPos, [In()] [MarshalAs(UnmanagedType.I2)] short yPos);
        
        /// <summary>
        /// Any change made with SetColumnVisible or another column-layout change is expected to be
        /// applied through this call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(28)]
        public virtual extern void PostColumnLayout();
        
        /// <summary>
        /// ColumnName is marshalled as a BSTR; a null string reaches the component as a null BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern bool GetColumnVisible([In()] [MarshalAs(UnmanagedType.BStr)] string ColumnName);
        
        /// <summary>
        /// Under default COM interop marshalling, the bool Visible argument is sent as a
        /// VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern void SetColumnVisible([In()] [MarshalAs(UnmanagedType.BStr)] string ColumnName, [In()] bool Visible);
        
        /// <summary>
        /// UpdateView and the Update, UpdateSelCell and UpdateSelRow methods are separate dispatch
        /// entries, and none of them calls another on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(31)]
        public virtual extern void UpdateView();
        
        /// <summary>
        /// DispIds 32 to 35 are not declared here, so the numbering runs straight from 31 to 36.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(36)]
        public virtual extern void ResortRefresh();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(37)]
        public virtual extern void UpdateSelCell();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(38)]
        public virtual extern void UpdateSelRow();
        
        /// <summary>
        /// pControl is passed as a COM interface pointer, so it must be an object obtained from
        /// this component, such as one returned by GetControlFromPos.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(39)]
        public virtual extern void UpdateControl([In()] [MarshalAs(UnmanagedType.Interface)] IGRControl pControl);
        
        /// <summary>
        /// Update takes no arguments, unlike UpdateControl, which targets one control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(40)]
        public virtual extern void Update();
        
        /// <summary>
        /// The bool properties from here on are marshalled as VARIANT_BOOL values.
        /// </summary>
        [DispId(50)]
        public virtual extern bool ShowHeader { [DispId(50)] get; [DispId(50)] [param: In] set; }
        [DispId(51)]
        public virtual extern bool ShowFooter { [DispId(51)] get; [DispId(51)] [param: In] set; }
        /// <summary>
        /// The four gap properties are shorts, so each is limited to -32768 to 32767.
        /// </summary>
        [DispId(52)]
        public virtual extern short LeftGap { [DispId(52)] get; [DispId(52)] [param: In] set; }
        [DispId(53)]
        public virtual extern short RightGap { [DispId(53)] get; [DispId(53)] [param: In] set; }
        [DispId(54)]
        public virtual extern short TopGap { [DispId(54)] get; [DispId(54)] [param: In] set; }
        [DispId(55)]
        public virtual extern short BottomGap { [DispId(55)] get; [DispId(55)] [param: In] set; }
        [DispId(56)]
        public virtual extern bool Resortable { [DispId(56)] get; [DispId(56)] [param: In] set; }
        [DispId(57)]
        public virtual extern bool ResortCaseSensitive { [DispId(57)] get; [DispId(57)] [param: In] set; }
        /// <summary>
        /// No members use DispIds 58 and 59, so the numbering jumps from ResortCaseSensitive at 57
        /// to ResortDefaultAsc at 60.
        /// </summary>
        [DispId(60)]
        public virtual extern bool ResortDefaultAsc { [DispId(60)] get; [DispId(60)] [param: In] set; }
        /// <summary>
        /// GridTitle3D is the last member and has the highest DispId, 61.
        /// </summary>
        [DispId(61)]
        public virtual extern bool GridTitle3D { [DispId(61)] get; [DispId(61)] [param: In] set; }
    }
}
