/*
 * Declares the managed view of a COM dual interface for a report control that also holds a nested
 * report through its Report property. Each member is an InternalCall stub with no managed body:
 * the runtime forwards each call into the COM object through its vtable, or by DispId when the
 * caller binds late. Strings cross as BSTR and object references as interface pointers. No state
 * lives on the managed side, so every get and set reaches the COM object directly. The shared
 * control members of IGRControl are declared again before Report, CanGrow and CanShrink, because
 * the runtime builds a ComImport interface's vtable only from the members that interface itself
 * declares, in order.
 */
namespace zenroTro
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID must equal the COM object's interface ID, or the cast that fetches this interface
    /// fails. FDual exposes both a vtable and IDispatch, so member order and DispIds must both stay
    /// as declared. Reordering, inserting or removing a member shifts every later vtable slot and
    /// calls the wrong native method.
    /// </summary>
    [ComImport, Guid("CDAA7F5B-E100-49B7-93F2-6B66FC93BE55"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IGRSubReport : zenroTro.IGRControl
    {
        /// <summary>
        /// As the first declared members, these take the first slots after the seven inherited from
        /// IUnknown and IDispatch. Their DispIds, 1000 and 1001, lie apart from the property range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1000)]
        void _ObjSave();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(1001)]
        void _ObjLoad();

        /// <summary>
        /// The property and both of its accessors carry the same DispId, because COM property get
        /// and put share one ID and differ only by invocation kind. The BStr marshaling copies the
        /// string into and out of a COM BSTR on each call.
        /// </summary>
        [DispId(1)]
        string Name
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// OLE_COLOR is carried as a 32-bit unsigned value whose low three bytes hold red, green
        /// and blue, with red lowest. Pure red is therefore 0x000000FF and pure blue is 0x00FF0000.
        /// A set high byte marks a system color index rather than an RGB value.
        /// </summary>
        [DispId(2), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        [DispId(3), ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// There is only a getter, so the font cannot be swapped for another object. It is changed
        /// through the IGRFont interface pointer this returns.
        /// </summary>
        [DispId(4)]
        IGRFont Font
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Read-only, because the kind of control is fixed by the COM object. Compare it before
        /// choosing which of the As accessors to use.
        /// </summary>
        [DispId(5), ComAliasName("zenroTro.GRControlType")]
        GRControlType ControlType
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
            [return: ComAliasName("zenroTro.GRControlType")]
            get;
        }

        /// <summary>
        /// Left, Top, Width and Height are passed as doubles by value. Each setter is a separate
        /// COM call, so moving and resizing the control this way takes four round trips.
        /// </summary>
        [DispId(8)]
        double Left
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(8)]
            [param: In]
            set;
        }

        [DispId(9)]
        double Top
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(9)]
            [param: In]
            set;
        }

        [DispId(10)]
        double Width
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(10)]
            [param: In]
            set;
        }

        [DispId(11)]
        double Height
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(11)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(11)]
            [param: In]
            set;
        }

        /// <summary>
        /// The ComAliasName keeps the type library's name for the enum while the managed type keeps
        /// its own name. The same pairing recurs on the later enum-typed properties.
        /// </summary>
        [DispId(12), ComAliasName("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
            [return: ComAliasName("zenroTro.GRAnchorStyles")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
            [param: In, ComAliasName("zenroTro.GRAnchorStyles")]
            set;
        }

        [DispId(13), ComAliasName("zenroTro.GRDockStyle")]
        GRDockStyle Dock
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
            [return: ComAliasName("zenroTro.GRDockStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
            [param: In, ComAliasName("zenroTro.GRDockStyle")]
            set;
        }

        [DispId(14), ComAliasName("zenroTro.GRCenterStyle")]
        GRCenterStyle Center
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
            [return: ComAliasName("zenroTro.GRCenterStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
            [param: In, ComAliasName("zenroTro.GRCenterStyle")]
            set;
        }

        [DispId(17), ComAliasName("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(17)]
            [return: ComAliasName("zenroTro.GRBorderStyles")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(17)]
            [param: In, ComAliasName("zenroTro.GRBorderStyles")]
            set;
        }

        /// <summary>
        /// Marshaled as a 16-bit integer, so only values from -32768 to 32767 fit.
        /// </summary>
        [DispId(18)]
        short BorderWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(18)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(18)]
            [param: In]
            set;
        }

        [DispId(20), ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(20)]
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        [DispId(21)]
        string AlignColumn
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(21)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(21)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Marshaled as IUnknown, so the caller receives a plain object. Casting it to a specific
        /// interface issues a QueryInterface on the COM object.
        /// </summary>
        [DispId(22)]
        object Parent
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(22)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }

        /// <summary>
        /// Each As accessor returns an interface pointer typed for one control kind. Read
        /// ControlType first to decide which of them applies to this control.
        /// </summary>
        [DispId(23)]
        IGRTextBox AsTextBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(23)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(24)]
        IGRChart AsChart
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(24)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(25)]
        IGRStaticBox AsStaticBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(25)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(26)]
        IGRShapeBox AsShapeBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(26)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(27)]
        IGRSystemVarBox AsSystemVarBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(27)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(28)]
        IGRFieldBox AsFieldBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(28)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(29)]
        IGRSummaryBox AsSummaryBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(29)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// A caller-defined string stored on the COM object, marshaled as a BSTR in both directions
        /// like Name.
        /// </summary>
        [DispId(30)]
        string Tag
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(30)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(30)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [ComAliasName("zenroTro.GRBackStyle"), DispId(31)]
        tagGRBackStyle BackStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(31)]
            [return: ComAliasName("zenroTro.GRBackStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(31)]
            [param: In, ComAliasName("zenroTro.GRBackStyle")]
            set;
        }

        [DispId(32), ComAliasName("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(32)]
            [return: ComAliasName("zenroTro.GRPrintType")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(32)]
            [param: In, ComAliasName("zenroTro.GRPrintType")]
            set;
        }

        [DispId(33), ComAliasName("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(33)]
            [return: ComAliasName("zenroTro.GRAlignColumnStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(33)]
            [param: In, ComAliasName("zenroTro.GRAlignColumnStyle")]
            set;
        }

        /// <summary>
        /// A bool with no MarshalAs in a COM interop signature crosses as a two-byte VARIANT_BOOL,
        /// not as a four-byte Win32 BOOL.
        /// </summary>
        [DispId(34)]
        bool Visible
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(34)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(34)]
            [param: In]
            set;
        }

        [DispId(35)]
        IGRPictureBox AsPictureBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(35)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(36)]
        IGRRichTextBox AsRichTextBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(36)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(37)]
        IGRMemoBox AsMemoBox
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(37)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Returns a pointer typed as this same interface.
        /// </summary>
        [DispId(38)]
        IGRSubReport AsSubReport
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(38)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(39)]
        IGRLine AsLine
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(39)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(40), ComAliasName("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(40)]
            [return: ComAliasName("zenroTro.GRDisplayCursor")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(40)]
            [param: In, ComAliasName("zenroTro.GRDisplayCursor")]
            set;
        }

        /// <summary>
        /// Takes four positions in a single call, named Left, Top, Right and Bottom, unlike the
        /// separate Width and Height properties. Read as edges, the arguments (10, 20, 110, 70)
        /// describe a width of 100 and a height of 50.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(50)]
        void SetBounds([In] double Left, [In] double Top, [In] double Right, [In] double Bottom);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(51)]
        void BringToFront();

        [MethodImpl(MethodImplOptions.InternalCall), DispId(52)]
        void SendToBack();

        /// <summary>
        /// The path is passed in as a BSTR. Whether the file loads is decided entirely by the COM
        /// object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(53)]
        void LoadCursorFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);

        /// <summary>
        /// Read-only and distinct from BackColor at DispId 2. Its value comes from the COM object.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(70)]
        uint _RealViewBackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(70)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
        }

        /// <summary>
        /// OLE_HANDLE crosses as a 32-bit int, so the handle is returned as a plain number rather
        /// than an IntPtr.
        /// </summary>
        [DispId(71), ComAliasName("stdole.OLE_HANDLE")]
        int _CursorHandle
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(71)]
            [return: ComAliasName("stdole.OLE_HANDLE")]
            get;
        }

        /// <summary>
        /// DispIds from 101 onward belong to the members specific to this interface, after the
        /// shared control block. The report is passed as an interface pointer in both directions,
        /// so the getter returns a reference to a COM object and not a managed copy.
        /// </summary>
        [DispId(101)]
        GridppReport Report
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(101)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(101)]
            [param: In, MarshalAs(UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// Like Visible, CanGrow and CanShrink cross as VARIANT_BOOL. Each is read and written
        /// independently on the COM object.
        /// </summary>
        [DispId(102)]
        bool CanGrow
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(102)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(102)]
            [param: In]
            set;
        }

        [DispId(103)]
        bool CanShrink
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(103)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(103)]
            [param: In]
            set;
        }
    }
}
