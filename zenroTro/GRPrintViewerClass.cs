/*
 * Exposes a COM-created print viewer to managed code as a class with no managed method bodies.
 * ComImport and the Guid bind the class to the COM class, and ClassInterface None means callers
 * use its interfaces rather than a generated class interface. ComSourceInterfaces ties it to
 * _IGRPrintViewerEvents, so managed handlers can subscribe to the viewer's events.
 */
namespace zenroTro {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// The CoClass GRPrintViewerClass.
    /// </summary>
    [ComSourceInterfaces(typeof(zenroTro._IGRPrintViewerEvents))]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("E497F563-E14C-48EC-87FA-E9C514D3BC09")]
    [ComImport()]
    public class GRPrintViewerClass : IGRPrintViewer, GRPrintViewer, _IGRPrintViewerEvents_Event {
        
        /// <summary>
        /// Every method here is virtual extern with InternalCall, so the runtime forwards each call
        /// to the COM object. DispId is the number a late-bound client dispatches the call under.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(50)]
        public virtual extern void NextPage();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(51)]
        public virtual extern void PriorPage();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(52)]
        public virtual extern void Print([In()] bool ShowPrintDialog);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(53)]
        public virtual extern void Refresh();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(54)]
        public virtual extern void Start();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(55)]
        public virtual extern void Stop();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(57)]
        public virtual extern void ZoomToHeight();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(58)]
        public virtual extern void ZoomIn();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(59)]
        public virtual extern void ZoomOut();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(60)]
        public virtual extern void ZoomToFit();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(61)]
        public virtual extern void ZoomToWidth();
        
        /// <summary>
        /// ControlType crosses as the integer value of GRToolControlType, and nothing on the
        /// managed side restricts it to the declared members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(62)]
        public virtual extern void AddToolbarControl([In()] [ComAliasName("zenroTro.GRToolControlType")] GRToolControlType ControlType);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(63)]
        public virtual extern void ResetToolbarContent();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(64)]
        public virtual extern void UpdateToolbar();
        
        /// <summary>
        /// FileName is marshalled as a BSTR, the COM string type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(65)]
        public virtual extern void LoadFromDocumentFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(66)]
        public virtual extern void ResortRefresh();
    }
}
