/*
 * Declares the managed view of a COM report control that draws a shape, so .NET code can read and
 * set its geometry, colors, pen, fill and layout through calls the runtime forwards to the
 * unmanaged object. The interface derives from IGRControl yet restates the general control members
 * first, each with its dispatch identifier, and adds the shape-specific members from DispId 101
 * on. Callers hold a runtime-callable wrapper; no state lives on the managed side, so each
 * property read or write is a separate call into the COM object. The As… properties hand the same
 * reference out through other control interfaces.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zenroTro
{
    /// <summary>
    /// The Guid must equal the interface identifier the COM library registers, because a cast to
    /// IGRShapeBox makes the runtime query the object for exactly that identifier, and a failed
    /// query throws InvalidCastException. ComImport means the runtime supplies no body, and member
    /// declaration order fixes the slots used for early-bound calls, so members must not be
    /// reordered, removed or inserted between others.
    /// </summary>
    [TypeLibType(4288)]
    [Guid("C04A6143-7500-41EF-8062-BD89A0A92D40")]
    [ComImport]
    public interface IGRShapeBox : IGRControl
    {
        /// <summary>
        /// Takes no arguments and returns nothing, so whatever is saved is held and handled inside
        /// the COM object. Like every member here, it is declared without PreserveSig, so a failing
        /// HRESULT surfaces as a COMException rather than a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1000)]
        void _ObjSave();

        /// <summary>
        /// Counterpart of _ObjSave with the next dispatch identifier; it likewise passes no data
        /// across the boundary.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1001)]
        void _ObjLoad();

        /// <summary>
        /// String members are marshaled as BSTRs: the setter passes a BSTR built from the managed
        /// string, and the BSTR returned by the getter is turned into a managed string and freed by
        /// the marshaler. Getter and setter repeat the property's DispId so late-bound and
        /// early-bound callers reach the same member.
        /// </summary>
        [DispId(1)]
        string Name
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// OLE_COLOR values cross as 32-bit unsigned integers; ComAliasName only records the
        /// type-library alias and does not change marshaling. In the usual COLORREF layout red is
        /// the low byte, so pure red is 0x000000FF and pure blue 0x00FF0000. ForeColor,
        /// BorderColor, PenColor, FillColor and _RealViewBackColor use the same form.
        /// </summary>
        [DispId(2)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        [DispId(3)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// Font has only a getter, so the font is changed by setting members on the returned
        /// IGRFont object rather than by assigning a new one; the interface pointer arrives wrapped
        /// in its own runtime-callable wrapper.
        /// </summary>
        [DispId(4)]
        IGRFont Font
        {
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Read-only, so the kind of control cannot be changed through this interface; it can be
        /// checked before choosing one of the As… properties below.
        /// </summary>
        [DispId(5)]
        [ComAliasName("zenroTro.GRControlType")]
        GRControlType ControlType
        {
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRControlType")]
            get;
        }

        /// <summary>
        /// Left, Top, Width and Height are doubles whose unit is set by the COM object. SetBounds
        /// further down changes the position and size in one call instead of four separate property
        /// writes.
        /// </summary>
        [DispId(8)]
        double Left
        {
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(9)]
        double Top
        {
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(10)]
        double Width
        {
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(11)]
        double Height
        {
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// The .NET enum type is tagGRAnchorStyle while the alias records GRAnchorStyles; the value
        /// crosses as the enum's underlying integer either way.
        /// </summary>
        [DispId(12)]
        [ComAliasName("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor
        {
            [DispId(12)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRAnchorStyles")]
            get;
            [DispId(12)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRAnchorStyles")]
            set;
        }

        [DispId(13)]
        [ComAliasName("zenroTro.GRDockStyle")]
        GRDockStyle Dock
        {
            [DispId(13)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRDockStyle")]
            get;
            [DispId(13)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRDockStyle")]
            set;
        }

        [DispId(14)]
        [ComAliasName("zenroTro.GRCenterStyle")]
        GRCenterStyle Center
        {
            [DispId(14)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRCenterStyle")]
            get;
            [DispId(14)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRCenterStyle")]
            set;
        }

        /// <summary>
        /// BorderStyles, BorderWidth and BorderColor are set independently, each through its own
        /// call.
        /// </summary>
        [DispId(17)]
        [ComAliasName("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles
        {
            [DispId(17)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRBorderStyles")]
            get;
            [DispId(17)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRBorderStyles")]
            set;
        }

        /// <summary>
        /// A 16-bit short, so only values from -32768 to 32767 can be passed.
        /// </summary>
        [DispId(18)]
        short BorderWidth
        {
            [DispId(18)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(18)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(20)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor
        {
            [DispId(20)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(20)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// AlignColumn is a BSTR string paired with AlignColumnSide below, which uses its own enum.
        /// </summary>
        [DispId(21)]
        string AlignColumn
        {
            [DispId(21)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(21)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Marshaled as a raw IUnknown and typed object, so the caller casts it to a specific
        /// interface; that cast queries the wrapped object and throws InvalidCastException if the
        /// interface is not supported.
        /// </summary>
        [DispId(22)]
        object Parent
        {
            [DispId(22)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }

        /// <summary>
        /// Each As… property returns an interface pointer of the named control interface. What
        /// comes back when the object is not of that kind is decided by the COM object, so checking
        /// ControlType first avoids depending on it.
        /// </summary>
        [DispId(23)]
        IGRTextBox AsTextBox
        {
            [DispId(23)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(24)]
        IGRChart AsChart
        {
            [DispId(24)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(25)]
        IGRStaticBox AsStaticBox
        {
            [DispId(25)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// AsShapeBox is typed as this interface itself.
        /// </summary>
        [DispId(26)]
        IGRShapeBox AsShapeBox
        {
            [DispId(26)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(27)]
        IGRSystemVarBox AsSystemVarBox
        {
            [DispId(27)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(28)]
        IGRFieldBox AsFieldBox
        {
            [DispId(28)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(29)]
        IGRSummaryBox AsSummaryBox
        {
            [DispId(29)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(30)]
        string Tag
        {
            [DispId(30)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [DispId(30)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// BackStyle and FillStyle share tagGRBackStyle, so one set of values serves both the
        /// background and the fill.
        /// </summary>
        [DispId(31)]
        [ComAliasName("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle
        {
            [DispId(31)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRBackStyle")]
            get;
            [DispId(31)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRBackStyle")]
            set;
        }

        [DispId(32)]
        [ComAliasName("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
            [DispId(32)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRPrintType")]
            get;
            [DispId(32)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRPrintType")]
            set;
        }

        /// <summary>
        /// The enum type is tagGRAlignColumnSideStyle while the alias records GRAlignColumnStyle.
        /// </summary>
        [DispId(33)]
        [ComAliasName("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide
        {
            [DispId(33)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRAlignColumnStyle")]
            get;
            [DispId(33)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRAlignColumnStyle")]
            set;
        }

        /// <summary>
        /// With no MarshalAs, a bool in a COM interface signature is marshaled as a VARIANT_BOOL,
        /// so true crosses as -1 and false as 0.
        /// </summary>
        [DispId(34)]
        bool Visible
        {
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(35)]
        IGRPictureBox AsPictureBox
        {
            [DispId(35)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(36)]
        IGRRichTextBox AsRichTextBox
        {
            [DispId(36)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(37)]
        IGRMemoBox AsMemoBox
        {
            [DispId(37)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(38)]
        IGRSubReport AsSubReport
        {
            [DispId(38)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(39)]
        IGRLine AsLine
        {
            [DispId(39)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Cursor takes an enum value, LoadCursorFile below takes a file path, and _CursorHandle
        /// reports a handle; all three are separate members on the COM side.
        /// </summary>
        [DispId(40)]
        [ComAliasName("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor
        {
            [DispId(40)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRDisplayCursor")]
            get;
            [DispId(40)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRDisplayCursor")]
            set;
        }

        /// <summary>
        /// The last two parameters are named Right and Bottom rather than Width and Height, so a
        /// caller starting from sizes adds them to the origin first: Left 2 with Width 3 gives
        /// Right 5, and Top 1 with Height 4 gives Bottom 5.
        /// </summary>
        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetBounds([In] double Left, [In] double Top, [In] double Right, [In] double Bottom);

        /// <summary>
        /// BringToFront and SendToBack take no arguments and return nothing, so a failure shows up
        /// only as a COMException.
        /// </summary>
        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BringToFront();

        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SendToBack();

        /// <summary>
        /// The path is passed as a BSTR and opened by the COM object; a missing or unreadable file
        /// is reported by that object, as a COMException when its HRESULT signals failure.
        /// </summary>
        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadCursorFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);

        /// <summary>
        /// Read-only and computed on the COM side; it is an OLE_COLOR like BackColor, so compare
        /// the two rather than assuming they are equal.
        /// </summary>
        [DispId(70)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint _RealViewBackColor
        {
            [DispId(70)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
        }

        /// <summary>
        /// OLE_HANDLE is typed here as a 32-bit int. It is an opaque handle held by the object, and
        /// no member of this interface releases it.
        /// </summary>
        [DispId(71)]
        [ComAliasName("stdole.OLE_HANDLE")]
        int _CursorHandle
        {
            [DispId(71)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_HANDLE")]
            get;
        }

        /// <summary>
        /// Members from DispId 101 onward belong to the shape control alone; the pen, fill and
        /// corner members below are set separately from ShapeType.
        /// </summary>
        [DispId(101)]
        [ComAliasName("zenroTro.GRShapeType")]
        GRShapeType ShapeType
        {
            [DispId(101)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRShapeType")]
            get;
            [DispId(101)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRShapeType")]
            set;
        }

        /// <summary>
        /// PenStyle, PenWidth and PenColor are separate calls, so changing the whole pen takes
        /// three writes.
        /// </summary>
        [DispId(104)]
        [ComAliasName("zenroTro.GRPenStyle")]
        GRPenStyle PenStyle
        {
            [DispId(104)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRPenStyle")]
            get;
            [DispId(104)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRPenStyle")]
            set;
        }

        /// <summary>
        /// A 16-bit short, limited to -32768..32767; the unit is set by the COM object.
        /// </summary>
        [DispId(105)]
        short PenWidth
        {
            [DispId(105)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(105)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        [DispId(106)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint PenColor
        {
            [DispId(106)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(106)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// Uses the same OLE_COLOR layout as PenColor.
        /// </summary>
        [DispId(107)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint FillColor
        {
            [DispId(107)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(107)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// Shares tagGRBackStyle and its alias with BackStyle.
        /// </summary>
        [DispId(108)]
        [ComAliasName("zenroTro.GRBackStyle")]
        tagGRBackStyle FillStyle
        {
            [DispId(108)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRBackStyle")]
            get;
            [DispId(108)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRBackStyle")]
            set;
        }

        /// <summary>
        /// LineType has its own enum, separate from PenStyle.
        /// </summary>
        [DispId(110)]
        [ComAliasName("zenroTro.GRLineType")]
        GRLineType LineType
        {
            [DispId(110)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRLineType")]
            get;
            [DispId(110)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRLineType")]
            set;
        }

        /// <summary>
        /// CornerDx and CornerDy are independent 16-bit shorts, each limited to -32768..32767, with
        /// units set by the COM object.
        /// </summary>
        [DispId(120)]
        short CornerDx
        {
            [DispId(120)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(120)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Set separately from CornerDx, so changing both takes two calls.
        /// </summary>
        [DispId(121)]
        short CornerDy
        {
            [DispId(121)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(121)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
    }
}
