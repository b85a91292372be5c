/*
 * Declares a managed binding for a COM dual interface, so .NET code can drive a layout object that
 * lives outside the CLR. Every member has no body and is marked for runtime implementation. Each
 * call therefore goes through the runtime callable wrapper to the COM object. Strings cross as
 * BSTRs, and a failing HRESULT comes back as an exception. Besides general members for geometry,
 * colors, borders, z-order, cursors and the As* conversions, the interface exposes text layout
 * options and a SystemVar and Format pair. The declaration order fixes the vtable slots, so the
 * members must not be reordered.
 */
namespace zenroTro
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with a Guid makes a cast of a wrapped COM object to this type run QueryInterface
    /// for that interface ID, and the cast throws InvalidCastException if the object refuses.
    /// Deriving from IGRTextBox in C# does not put the base interface's methods into this vtable.
    /// Only the members declared here, in this order, follow the IDispatch slots, which is why the
    /// full member list appears in this interface.
    /// </summary>
    [ComImport, Guid("28845384-ED9F-4D2E-986E-D52AC37A108F"), TypeLibType(0x10c0)]
    public interface IGRSystemVarBox : IGRTextBox
    {
        /// <summary>
        /// _ObjSave and _ObjLoad take no arguments and return nothing, so the state they act on
        /// stays inside the COM object. As the first declared members they hold the first vtable
        /// slots after IDispatch, and a member inserted above them would shift every later slot.
        /// </summary>
        [DispId(0x3e8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _ObjSave();
        [DispId(0x3e9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _ObjLoad();
        /// <summary>
        /// The setter copies the managed string into a newly allocated BSTR for the call. The
        /// getter turns the returned BSTR into a managed string and frees the BSTR. A null string
        /// travels as a null BSTR.
        /// </summary>
        [DispId(1)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// ComAliasName only records the type library alias and does not change marshaling. The
        /// color therefore passes as a plain 32-bit unsigned integer, and the same holds for
        /// ForeColor, BorderColor and _RealViewBackColor.
        /// </summary>
        [DispId(2), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [return: ComAliasName("stdole.OLE_COLOR")] [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(3), ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor { [return: ComAliasName("stdole.OLE_COLOR")] [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Font has no setter, so no other font object can be assigned through this interface. The
        /// getter returns an interface pointer that the runtime wraps before handing it to the
        /// caller.
        /// </summary>
        [DispId(4)]
        IGRFont Font { [return: MarshalAs(UnmanagedType.Interface)] [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// ControlType is read-only, and its value comes from the COM object.
        /// </summary>
        [DispId(5), ComAliasName("zenroTro.GRControlType")]
        GRControlType ControlType { [return: ComAliasName("zenroTro.GRControlType")] [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Left, Top, Width and Height each have their own setter, so changing all four this way
        /// costs four COM calls, whereas SetBounds sends four values in one call.
        /// </summary>
        [DispId(8)]
        double Left { [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(9)]
        double Top { [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(10)]
        double Width { [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(11)]
        double Height { [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// The property type is tagGRAnchorStyle while the alias reads GRAnchorStyles. Enums
        /// marshal as their underlying integer, so the managed enum must keep the same numeric
        /// values as the COM side. BackStyle and AlignColumnSide rely on the same rule.
        /// </summary>
        [DispId(12), ComAliasName("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor { [return: ComAliasName("zenroTro.GRAnchorStyles")] [DispId(12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRAnchorStyles")] [DispId(12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(13), ComAliasName("zenroTro.GRDockStyle")]
        GRDockStyle Dock { [return: ComAliasName("zenroTro.GRDockStyle")] [DispId(13), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRDockStyle")] [DispId(13), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(14), ComAliasName("zenroTro.GRCenterStyle")]
        GRCenterStyle Center { [return: ComAliasName("zenroTro.GRCenterStyle")] [DispId(14), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRCenterStyle")] [DispId(14), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x11), ComAliasName("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles { [return: ComAliasName("zenroTro.GRBorderStyles")] [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRBorderStyles")] [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// BorderWidth is a 16-bit short, so a larger int must be cast first, and an unchecked cast
        /// wraps: (short)40000 becomes -25536.
        /// </summary>
        [DispId(0x12)]
        short BorderWidth { [DispId(0x12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(0x12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(20), ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor { [return: ComAliasName("stdole.OLE_COLOR")] [DispId(20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x15)]
        string AlignColumn { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Parent is marshaled as IUnknown and typed as object. Callers must cast it to a specific
        /// interface, which triggers QueryInterface and throws InvalidCastException if the object
        /// does not support it.
        /// </summary>
        [DispId(0x16)]
        object Parent { [return: MarshalAs(UnmanagedType.IUnknown)] [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Each As* getter returns an interface pointer for one kind of control. What comes back
        /// when the object is of another kind is decided by the COM object, not by this
        /// declaration.
        /// </summary>
        [DispId(0x17)]
        IGRTextBox AsTextBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x17), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x18)]
        IGRChart AsChart { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x18), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x19)]
        IGRStaticBox AsStaticBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x19), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x1a)]
        IGRShapeBox AsShapeBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// AsSystemVarBox returns this same interface type.
        /// </summary>
        [DispId(0x1b)]
        IGRSystemVarBox AsSystemVarBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x1b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x1c)]
        IGRFieldBox AsFieldBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x1c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x1d)]
        IGRSummaryBox AsSummaryBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x1d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(30)]
        string Tag { [return: MarshalAs(UnmanagedType.BStr)] [DispId(30), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(30), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x1f), ComAliasName("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle { [return: ComAliasName("zenroTro.GRBackStyle")] [DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRBackStyle")] [DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x20), ComAliasName("zenroTro.GRPrintType")]
        GRPrintType PrintType { [return: ComAliasName("zenroTro.GRPrintType")] [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRPrintType")] [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x21), ComAliasName("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide { [return: ComAliasName("zenroTro.GRAlignColumnStyle")] [DispId(0x21), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRAlignColumnStyle")] [DispId(0x21), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// By default a bool in a COM interface member marshals as VARIANT_BOOL, so true travels as
        /// -1 and false as 0. The same applies to WordWrap, EndEllipsis, CanGrow, CanShrink,
        /// ShowMoneyLabel and ShowMoneyLine.
        /// </summary>
        [DispId(0x22)]
        bool Visible { [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x23)]
        IGRPictureBox AsPictureBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x24)]
        IGRRichTextBox AsRichTextBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x25)]
        IGRMemoBox AsMemoBox { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x26)]
        IGRSubReport AsSubReport { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x26), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x27)]
        IGRLine AsLine { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x27), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(40), ComAliasName("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor { [return: ComAliasName("zenroTro.GRDisplayCursor")] [DispId(40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRDisplayCursor")] [DispId(40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// The arguments go by position in the order Left, Top, Right, Bottom. The [In] marks make
        /// them one-way, so the COM object's changes to them never flow back to the caller.
        /// </summary>
        [DispId(50), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetBounds([In] double Left, [In] double Top, [In] double Right, [In] double Bottom);
        /// <summary>
        /// BringToFront and SendToBack take nothing and return nothing, so any change in stacking
        /// order exists only inside the COM object.
        /// </summary>
        [DispId(0x33), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BringToFront();
        [DispId(0x34), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SendToBack();
        /// <summary>
        /// The path is sent as a BSTR. This signature has no PreserveSig, so a failing HRESULT from
        /// loading the file surfaces as an exception instead of a return code.
        /// </summary>
        [DispId(0x35), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadCursorFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);
        [DispId(70), ComAliasName("stdole.OLE_COLOR")]
        uint _RealViewBackColor { [return: ComAliasName("stdole.OLE_COLOR")] [DispId(70), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// The handle is carried as a 32-bit int under the OLE_HANDLE alias, and it is read-only
        /// here.
        /// </summary>
        [DispId(0x47), ComAliasName("stdole.OLE_HANDLE")]
        int _CursorHandle { [return: ComAliasName("stdole.OLE_HANDLE")] [DispId(0x47), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(100)]
        bool WordWrap { [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x66)]
        bool EndEllipsis { [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x67)]
        bool CanGrow { [DispId(0x67), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(0x67), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x68)]
        bool CanShrink { [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x69), ComAliasName("zenroTro.GRTextAlign")]
        GRTextAlign TextAlign { [return: ComAliasName("zenroTro.GRTextAlign")] [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRTextAlign")] [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// DisplayText has only a getter, so its text cannot be set through this interface.
        /// </summary>
        [DispId(0x6a)]
        string DisplayText { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x6a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(0x6b)]
        bool ShowMoneyLabel { [DispId(0x6b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(0x6b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(0x6c)]
        bool ShowMoneyLine { [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// _ExportXlsFormat is a read-only BSTR.
        /// </summary>
        [DispId(0x77)]
        string _ExportXlsFormat { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x77), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// One call fills all four out values. pValue is marshaled from a VARIANT into a managed
        /// object, for example VT_BSTR becomes a string, VT_R8 a double and VT_EMPTY null. The two
        /// text outputs arrive as BSTRs that are converted and freed, and pDataType arrives as the
        /// enum's integer value.
        /// </summary>
        [DispId(120), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _FetchExportData([MarshalAs(UnmanagedType.Struct)] out object pValue, [MarshalAs(UnmanagedType.BStr)] out string pDisplayText, [MarshalAs(UnmanagedType.BStr)] out string pFormatText, [ComAliasName("zenroTro.GRFieldType")] out GRFieldType pDataType);
        /// <summary>
        /// SystemVar and Format are declared last, so they take the final vtable slots. Any new
        /// member must go below Format to leave earlier slots unchanged.
        /// </summary>
        [DispId(200), ComAliasName("zenroTro.GRSystemVarType")]
        GRSystemVarType SystemVar { [return: ComAliasName("zenroTro.GRSystemVarType")] [DispId(200), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, ComAliasName("zenroTro.GRSystemVarType")] [DispId(200), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Format is a read-write BSTR property with the same string marshaling as Name.
        /// </summary>
        [DispId(0xc9)]
        string Format { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
    }
}
