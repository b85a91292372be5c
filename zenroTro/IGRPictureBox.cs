/*
 * Declares the managed view of a COM picture-box report control, so .NET code can call the native
 * component through interop. The interface first repeats the general control members for layout,
 * style, cursor and casting, then adds members for choosing, sizing and loading an image. Each
 * call goes straight to the COM object. The runtime marshals strings as BSTRs, colors as OLE_COLOR
 * integers and images as stdole.IPicture.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes the runtime treat the interface as the COM interface with
    /// that IID. With no InterfaceType attribute it is treated as dual, so vtable slots follow the
    /// declaration order below. Members inherited from IGRControl add no slots here, which is why
    /// the shared control members are declared again. Reordering, inserting or removing any member
    /// shifts every later slot.
    /// </summary>
    [TypeLibType(0x10c0), Guid("C04A6148-7500-41EF-8062-BD89A0A92D40")]
    [ComImport]
    public interface IGRPictureBox : IGRControl
    {
        /// <summary>
        /// These two methods take the first vtable slots, so they must stay ahead of the properties
        /// even though their DispIds are higher.
        /// </summary>
        [DispId(0x3e8)]
        void _ObjSave();
        [DispId(0x3e9)]
        void _ObjLoad();
        /// <summary>
        /// The getter and setter share DispId 1. Late-bound IDispatch callers find each member by
        /// this number, so changing it breaks them even when the vtable order is unchanged.
        /// </summary>
        [DispId(1)]
        string Name { [DispId(1)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1)] [param: MarshalAs(UnmanagedType.BStr), In] set; }
        /// <summary>
        /// OLE_COLOR arrives as an unsigned 32-bit value, not a System.Drawing.Color. For example,
        /// ColorTranslator.ToOle returns an int that must be cast to uint before it is assigned
        /// here.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(2)]
        uint BackColor { [DispId(2)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(2)] [param: ComAliasName("stdole.OLE_COLOR"), In] set; }
        [ComAliasName("stdole.OLE_COLOR"), DispId(3)]
        uint ForeColor { [DispId(3)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(3)] [param: ComAliasName("stdole.OLE_COLOR"), In] set; }
        [DispId(4)]
        IGRFont Font { [DispId(4)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [ComAliasName("zenroTro.GRControlType"), DispId(5)]
        GRControlType ControlType { [DispId(5)] [return: ComAliasName("zenroTro.GRControlType")] get; }
        /// <summary>
        /// Geometry is exchanged as doubles with no unit conversion on the managed side.
        /// </summary>
        [DispId(8)]
        double Left { [DispId(8)] get; [DispId(8)] [param: In] set; }
        [DispId(9)]
        double Top { [DispId(9)] get; [DispId(9)] [param: In] set; }
        [DispId(10)]
        double Width { [DispId(10)] get; [DispId(10)] [param: In] set; }
        [DispId(11)]
        double Height { [DispId(11)] get; [DispId(11)] [param: In] set; }
        [ComAliasName("zenroTro.GRAnchorStyles"), DispId(12)]
        tagGRAnchorStyle Anchor { [DispId(12)] [return: ComAliasName("zenroTro.GRAnchorStyles")] get; [DispId(12)] [param: In, ComAliasName("zenroTro.GRAnchorStyles")] set; }
        [ComAliasName("zenroTro.GRDockStyle"), DispId(13)]
        GRDockStyle Dock { [DispId(13)] [return: ComAliasName("zenroTro.GRDockStyle")] get; [DispId(13)] [param: In, ComAliasName("zenroTro.GRDockStyle")] set; }
        [ComAliasName("zenroTro.GRCenterStyle"), DispId(14)]
        GRCenterStyle Center { [DispId(14)] [return: ComAliasName("zenroTro.GRCenterStyle")] get; [DispId(14)] [param: In, ComAliasName("zenroTro.GRCenterStyle")] set; }
        [ComAliasName("zenroTro.GRBorderStyles"), DispId(17)]
        GRBorderStyles BorderStyles { [DispId(17)] [return: ComAliasName("zenroTro.GRBorderStyles")] get; [DispId(17)] [param: In, ComAliasName("zenroTro.GRBorderStyles")] set; }
        [DispId(18)]
        short BorderWidth { [DispId(18)] get; [DispId(18)] [param: In] set; }
        [ComAliasName("stdole.OLE_COLOR"), DispId(20)]
        uint BorderColor { [DispId(20)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(20)] [param: ComAliasName("stdole.OLE_COLOR"), In] set; }
        [DispId(0x15)]
        string AlignColumn { [DispId(0x15)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x15)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Parent is marshaled as a raw IUnknown, so callers must cast the returned object to a
        /// known interface before using it.
        /// </summary>
        [DispId(22)]
        object Parent { [DispId(22)] [return: MarshalAs(UnmanagedType.IUnknown)] get; }
        /// <summary>
        /// Each As property returns the control typed as another control interface. Whether the
        /// reference is usable for a picture box is decided by the native object.
        /// </summary>
        [DispId(23)]
        IGRTextBox AsTextBox { [DispId(23)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(24)]
        IGRChart AsChart { [DispId(24)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(25)]
        IGRStaticBox AsStaticBox { [DispId(25)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(26)]
        IGRShapeBox AsShapeBox { [DispId(26)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(27)]
        IGRSystemVarBox AsSystemVarBox { [DispId(27)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(28)]
        IGRFieldBox AsFieldBox { [DispId(28)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(29)]
        IGRSummaryBox AsSummaryBox { [DispId(29)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(30)]
        string Tag { [DispId(30)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(30)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [ComAliasName("zenroTro.GRBackStyle"), DispId(31)]
        tagGRBackStyle BackStyle { [DispId(31)] [return: ComAliasName("zenroTro.GRBackStyle")] get; [DispId(31)] [param: ComAliasName("zenroTro.GRBackStyle"), In] set; }
        [ComAliasName("zenroTro.GRPrintType"), DispId(32)]
        GRPrintType PrintType { [DispId(32)] [return: ComAliasName("zenroTro.GRPrintType")] get; [DispId(32)] [param: In, ComAliasName("zenroTro.GRPrintType")] set; }
        [ComAliasName("zenroTro.GRAlignColumnStyle"), DispId(33)]
        tagGRAlignColumnSideStyle AlignColumnSide { [DispId(33)] [return: ComAliasName("zenroTro.GRAlignColumnStyle")] get; [DispId(33)] [param: In, ComAliasName("zenroTro.GRAlignColumnStyle")] set; }
        [DispId(34)]
        bool Visible { [DispId(34)] get; [DispId(34)] [param: In] set; }
        [DispId(35)]
        IGRPictureBox AsPictureBox { [DispId(35)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(36)]
        IGRRichTextBox AsRichTextBox { [DispId(36)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(37)]
        IGRMemoBox AsMemoBox { [DispId(37)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(38)]
        IGRSubReport AsSubReport { [DispId(38)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(39)]
        IGRLine AsLine { [DispId(39)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [ComAliasName("zenroTro.GRDisplayCursor"), DispId(40)]
        GRDisplayCursor Cursor { [DispId(40)] [return: ComAliasName("zenroTro.GRDisplayCursor")] get; [DispId(40)] [param: In, ComAliasName("zenroTro.GRDisplayCursor")] set; }
        /// <summary>
        /// SetBounds takes right and bottom edges rather than the width and height used by the
        /// Width and Height properties.
        /// </summary>
        [DispId(50)]
        void SetBounds([In] double Left, [In] double Top, [In] double Right, [In] double Bottom);
        [DispId(51)]
        void BringToFront();
        [DispId(52)]
        void SendToBack();
        [DispId(53)]
        void LoadCursorFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);
        [DispId(70)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint _RealViewBackColor { [DispId(70)] [return: ComAliasName("stdole.OLE_COLOR")] get; }
        [ComAliasName("stdole.OLE_HANDLE"), DispId(0x47)]
        int _CursorHandle { [DispId(0x47)] [return: ComAliasName("stdole.OLE_HANDLE")] get; }
        [ComAliasName("zenroTro.GRPictureAlignment"), DispId(101)]
        GRPictureAlignment Alignment { [DispId(101)] [return: ComAliasName("zenroTro.GRPictureAlignment")] get; [DispId(101)] [param: In, ComAliasName("zenroTro.GRPictureAlignment")] set; }
        [ComAliasName("zenroTro.GRPictureSizeMode"), DispId(102)]
        GRPictureSizeMode SizeMode { [DispId(102)] [return: ComAliasName("zenroTro.GRPictureSizeMode")] get; [DispId(102)] [param: In, ComAliasName("zenroTro.GRPictureSizeMode")] set; }
        [DispId(103)]
        string DataField { [DispId(103)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(103)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(104)]
        stdole.IPicture Picture { [DispId(104)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(104)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        [DispId(105)]
        short ImageIndex { [DispId(105)] get; [DispId(105)] [param: In] set; }
        /// <summary>
        /// Returns the current image and reports through pIsBmp whether it is a bitmap. The
        /// marshaler assigns the flag when the call returns.
        /// </summary>
        [DispId(106)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.IPicture _RuntimePicture(out bool pIsBmp);
        [DispId(110)]
        void LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);
        /// <summary>
        /// The native side receives the address of pBuffer and reads BytesCount bytes from it, so
        /// callers pass the first array element. For a 1024-byte array buf, the call is
        /// LoadFromMemory(ref buf[0], 1024). BytesCount must not exceed the bytes remaining after
        /// that element. An empty array throws IndexOutOfRangeException at buf[0] before the call
        /// is made.
        /// </summary>
        [DispId(111)]
        void LoadFromMemory([In] ref byte pBuffer, [In] uint BytesCount);
        /// <summary>
        /// The GRSystemImage enumeration value is passed to the native side as its integer.
        /// </summary>
        [DispId(112)]
        void AttachSystemImage([In, ComAliasName("zenroTro.GRSystemImage")] GRSystemImage SystemImage);
    }
}
