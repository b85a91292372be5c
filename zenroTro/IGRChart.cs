/*
 * Describes, for COM interop, a chart control object that managed code drives through a
 * runtime-callable wrapper: each call crosses to the native object with strings as BSTRs, colours
 * as 32-bit OLE_COLOR values, bools as VARIANT_BOOL, enums as their integers and sub-objects as
 * interface pointers. The members fall into three bands: control-wide layout, look and cursor
 * members; chart settings for type, title, axes, legend, data grid, bars, lines and cursors; and
 * underscore-prefixed helpers. The data grid is sized by GroupCount and SeriesCount and read or
 * written through the GroupLabel indexer, get/set_SeriesLabel and get/set_Value, all indexed by
 * 16-bit shorts. Without an InterfaceType attribute a ComImport interface is dual, so the vtable
 * slots follow the seven IUnknown and IDispatch slots in declaration order, starting with
 * _ObjSave.
 */
namespace zenroTro {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM import of the chart control's dual interface: the runtime binds to the object by this
    /// GUID and the member order below, so reordering, inserting or removing members breaks
    /// early-bound vtable calls even though late-bound callers still resolve by dispatch id.
    /// </summary>
    [ComImport]
    [Guid("E66EBBF5-ED8D-44E7-8A6C-E6579ADCC7D4")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IGRChart : IGRControl
    {
        
        
        /// <summary>
        /// Members starting with an underscore and numbered from 1000 sit apart from the public
        /// chart ids, so new public members can take low ids without colliding with them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1000)]
        void _ObjSave();
        
        /// <summary>
        /// Paired with _ObjSave under a neighbouring id; the two keep their slot order like every
        /// other member here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1001)]
        void _ObjLoad();
        
        /// <summary>
        /// Dispatch ids 1 to 71 repeat the members of the base control interface, so they must keep
        /// the same ids as in IGRControl for callers holding either interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string Name
        {
            // The native getter allocates the BSTR; the marshaller copies it into a managed string
            // and frees the BSTR, so the caller gets an ordinary string and holds no native
            // memory.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // With [In] the string travels only toward the control: the marshaller builds a
            // temporary BSTR for the call and frees it afterwards, so the control has to copy the
            // text if it keeps the name.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Colours cross the boundary as OLE_COLOR, carried in an unsigned 32-bit value rather than
        /// a managed Color.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor
        {
            // An OLE_COLOR whose high byte is zero is an RGB value laid out as 0x00BBGGRR, so pure
            // red reads back as 0x000000FF (255), not as 0xFF0000.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            // ComAliasName only records the type library name OLE_COLOR; the value is marshalled
            // as a plain uint, so no range check happens on this side and any 32-bit value reaches
            // the control.
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Same OLE_COLOR encoding as BackColor; green, for example, is 0x0000FF00 because the
        /// green byte sits in bits 8 to 15.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ForeColor
        {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Read-only: callers change the returned font object in place rather than assigning a new
        /// one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        IGRFont Font
        {
            // MarshalAs Interface wraps the returned COM pointer in a runtime-callable wrapper
            // typed as IGRFont, so font members are then called on that wrapper, not on the chart.
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Get-only, so the control kind cannot be switched through this interface; the enum value
        /// crosses as its underlying integer and the alias keeps the type library name
        /// GRControlType.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
        GRControlType ControlType
        {
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
            get;
        }
        
        /// <summary>
        /// Left, Top, Width and Height are four independent doubles passed by value; setting one
        /// leaves the others untouched on this side, while SetBounds sets all four edges in one
        /// call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        double Left
        {
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        double Top
        {
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        double Width
        {
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Width and Height are sizes, so SetBounds(10, 20, 110, 70) would correspond to a width of
        /// 100 and a height of 50: right minus left and bottom minus top.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        double Height
        {
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The managed enum is named tagGRAnchorStyle while the alias records GRAnchorStyles; only
        /// the underlying integer crosses, so the names may differ but each member value must equal
        /// the native one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor
        {
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            set;
        }
        
        /// <summary>
        /// GRDockStyle crosses as its integer; the marshaller does not validate enums, so a cast
        /// value outside the declared members still reaches the control unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
        GRDockStyle Dock
        {
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            set;
        }
        
        /// <summary>
        /// Like Dock, a single enum value sent as an integer; it is a separate property from Dock
        /// and Anchor with its own dispatch id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
        GRCenterStyle Center
        {
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            set;
        }
        
        /// <summary>
        /// Ids 15, 16 and 19 are not declared here; this band mirrors the base control interface,
        /// so those gaps must not be filled with chart members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles
        {
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            set;
        }
        
        /// <summary>
        /// A 16-bit short, so a border width above 32767 cannot be expressed; an int variable needs
        /// an explicit (short) cast before assignment.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        short BorderWidth
        {
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Under OLE_COLOR rules a value with high byte 0x80 names a system colour index rather
        /// than an RGB triple, so 0x80000000 and 0x000000FF select colours in different ways.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BorderColor
        {
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Sent as a BSTR; a null managed string marshals as a null BSTR, which by BSTR convention
        /// is equivalent to an empty string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        string AlignColumn
        {
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Returned as a raw IUnknown, so callers must query for the interface they need.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        object Parent
        {
            // Casting the returned object to a COM interface type makes the runtime call
            // QueryInterface, and the cast throws InvalidCastException when the parent lacks that
            // interface, so use as and test for null when unsure.
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// Each As member returns this control viewed as one specific control kind; the chart
        /// surface is the one this interface itself describes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        IGRTextBox AsTextBox
        {
            // Each As getter hands back an interface pointer for one control kind; what it returns
            // when this control is of another kind is decided by the native control, so test the
            // result before use.
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        IGRChart AsChart
        {
            // Returns this interface's own type, so code that holds a general control reference
            // can reach the chart members through it.
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        IGRStaticBox AsStaticBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        IGRShapeBox AsShapeBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        IGRSystemVarBox AsSystemVarBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        IGRFieldBox AsFieldBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The As accessors run in one id sequence, 23 to 29 and then 35 to 39; ids 30 to 34 belong
        /// to unrelated members, so a further kind would need a fresh id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        IGRSummaryBox AsSummaryBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Free text stored on the control as a BSTR; no member of this interface reads it, so its
        /// meaning is left to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        string Tag
        {
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The managed enum is tagGRBackStyle under the alias GRBackStyle; it is set on its own id
        /// and does not change BackColor through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle
        {
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            set;
        }
        
        /// <summary>
        /// GRPrintType crosses as its integer; like the other enum properties, the value is not
        /// range-checked on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            set;
        }
        
        /// <summary>
        /// Linked by name to AlignColumn at id 21, but the two are separate properties with
        /// separate ids, so setting one does not set the other through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide
        {
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            set;
        }
        
        /// <summary>
        /// Without MarshalAs a bool on a COM interface uses its default VARIANT_BOOL: true crosses
        /// as -1 (0xFFFF) and false as 0, and any nonzero value coming back reads as true.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        bool Visible
        {
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Continues the As sequence after the gap at ids 30 to 34; it returns a pointer typed for
        /// the picture box kind.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        IGRPictureBox AsPictureBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        IGRRichTextBox AsRichTextBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        IGRMemoBox AsMemoBox
        {
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        IGRSubReport AsSubReport
        {
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        IGRLine AsLine
        {
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Picks a cursor by enum value; LoadCursorFile at 53 loads one from a file instead, and
        /// _CursorHandle at 71 reads the resulting handle.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor
        {
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            set;
        }
        
        /// <summary>
        /// Takes the right and bottom edges, not a width and height, unlike the Width and Height
        /// properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void SetBounds([System.Runtime.InteropServices.In()] double Left, [System.Runtime.InteropServices.In()] double Top, [System.Runtime.InteropServices.In()] double Right, [System.Runtime.InteropServices.In()] double Bottom);
        
        /// <summary>
        /// BringToFront and SendToBack change the control's stacking order, take no arguments and
        /// return nothing, so a failure shows only as a failing HRESULT, which the runtime throws
        /// as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        void BringToFront();
        
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        void SendToBack();
        
        /// <summary>
        /// The path goes over as a BSTR that lives only for the call; if the control reports
        /// failure, its HRESULT is thrown as an exception rather than returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        void LoadCursorFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// Read-only colour used for display, kept apart from the settable BackColor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint _RealViewBackColor
        {
            // Getter only; no setter is declared, so this colour cannot be assigned through the
            // interface.
            [System.Runtime.InteropServices.DispIdAttribute(70)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
        }
        
        /// <summary>
        /// OLE_HANDLE is carried as a 32-bit int, so the handle width is fixed at 32 bits here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int _CursorHandle
        {
            // Read as an int; to pass it to an API that takes IntPtr, widen it with new
            // IntPtr(value).
            [System.Runtime.InteropServices.DispIdAttribute(71)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
            get;
        }
        
        /// <summary>
        /// Chart-specific members begin at dispatch id 101, grouped in tens by area: axes from 110,
        /// legend from 130, data from 140, bars from 160, lines from 170, snapshots from 180.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRChartType")]
        GRChartType ChartType
        {
            // GRChartType crosses as its integer; the getter and setter share id 101, like every
            // property pair here.
            [System.Runtime.InteropServices.DispIdAttribute(101)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRChartType")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(101)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRChartType")]
            set;
        }
        
        /// <summary>
        /// The title text passes as a BSTR; reading it copies the native string and frees the BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        string Title
        {
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-only like Font; the title font is changed through the returned object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        IGRFont TitleFont
        {
            // A separate font object from Font at id 4, so changing one does not change the other
            // through this interface.
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// A 16-bit short like BorderWidth; an int variable needs a (short) cast to assign it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        short MarginGap
        {
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Hiding the axis and hiding its text are separate flags, XAxisVisible at 110 and
        /// XAxisTextVisible at 113, each crossing as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        bool XAxisVisible
        {
            [System.Runtime.InteropServices.DispIdAttribute(110)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(110)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Axis caption sent as a BSTR; a null string behaves as an empty BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        string XAxisLabel
        {
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Angle is a 16-bit short, so values outside -32768 to 32767 cannot be passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        short XAxisTextAngle
        {
            // A constant such as 45 converts to short implicitly, but an int variable needs an
            // explicit cast, and (short)40000 wraps to -25536 because 40000 minus 65536 is -25536.
            [System.Runtime.InteropServices.DispIdAttribute(112)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(112)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        bool XAxisTextVisible
        {
            [System.Runtime.InteropServices.DispIdAttribute(113)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(113)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The Y axis band, 120 to 126, mirrors the X band, 110 to 113, and adds members for range,
        /// spacing and value format.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        bool YAxisVisible
        {
            [System.Runtime.InteropServices.DispIdAttribute(120)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(120)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        string YAxisLabel
        {
            [System.Runtime.InteropServices.DispIdAttribute(121)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(121)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The Y axis maximum and minimum are independent properties; nothing on this interface
        /// keeps them ordered.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(122)]
        double YAxisMaximum
        {
            // A 64-bit double passed by value; the getter returns whatever the control holds, even
            // if it is below YAxisMinimum.
            [System.Runtime.InteropServices.DispIdAttribute(122)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(122)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(123)]
        double YAxisMinimum
        {
            [System.Runtime.InteropServices.DispIdAttribute(123)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(123)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Another independent double; its relation to the maximum and minimum is decided by the
        /// native control, not by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(124)]
        double YAxisSpace
        {
            [System.Runtime.InteropServices.DispIdAttribute(124)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(124)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The format string is handed over unchanged as a BSTR; its syntax is whatever the control
        /// accepts and is not checked on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(125)]
        string YAxisTextFormat
        {
            [System.Runtime.InteropServices.DispIdAttribute(125)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(125)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(126)]
        bool YAxisTextVisible
        {
            [System.Runtime.InteropServices.DispIdAttribute(126)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(126)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Legend members occupy 130 and 131; LegendCursor sits apart at 149 in the data band.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(130)]
        bool LegendVisible
        {
            [System.Runtime.InteropServices.DispIdAttribute(130)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(130)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(131)]
        bool LegendValueVisible
        {
            [System.Runtime.InteropServices.DispIdAttribute(131)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(131)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Group and series counts are shorts, so each is limited to 32767 and the group and series
        /// indexes share that range.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(140)]
        short GroupCount
        {
            // Getter for the 16-bit group count; a count above 32767 cannot be read or written
            // here.
            [System.Runtime.InteropServices.DispIdAttribute(140)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(140)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Exposed to managed callers as an indexed property named GroupLabel instead of Item, so
        /// dispatch callers reach it by id 141 and the name does not clash with the series and
        /// value accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(141)]
        [System.Runtime.CompilerServices.IndexerNameAttribute("GroupLabel")]
        string this[[System.Runtime.InteropServices.In()] short GroupIndex]
        {
            // In C# a label is read as chart[(short)2]; a non-constant int index needs the cast to
            // short.
            [System.Runtime.InteropServices.DispIdAttribute(141)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // For an indexed setter the value follows the index, so the native put receives
            // GroupIndex first and then the label as a BSTR.
            [System.Runtime.InteropServices.DispIdAttribute(141)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// A 16-bit count like GroupCount, held as a separate property under id 142.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(142)]
        short SeriesCount
        {
            [System.Runtime.InteropServices.DispIdAttribute(142)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(142)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The series label is declared as a get/set method pair sharing dispatch id 143 rather
        /// than as a second indexer, because an interface can hold only one indexer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(143)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_SeriesLabel([System.Runtime.InteropServices.In()] short SeriesIndex);
        
        /// <summary>
        /// Setter half of dispatch id 143; it must stay directly after the getter so the pair lines
        /// up with the native property's get and put slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(143)]
        void set_SeriesLabel([System.Runtime.InteropServices.In()] short SeriesIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pVal);
        
        /// <summary>
        /// Value is two-dimensional, addressed by series then group, so it also appears as a
        /// get/set method pair on dispatch id 144.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        double get_Value([System.Runtime.InteropServices.In()] short SeriesIndex, [System.Runtime.InteropServices.In()] short GroupIndex);
        
        /// <summary>
        /// Setter for one cell of the value grid; the argument order series, group, value matches
        /// the getter's index order and must not be swapped.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        void set_Value([System.Runtime.InteropServices.In()] short SeriesIndex, [System.Runtime.InteropServices.In()] short GroupIndex, [System.Runtime.InteropServices.In()] double pVal);
        
        /// <summary>
        /// Format text for data values, sent as a BSTR; separate from YAxisTextFormat at 125, which
        /// has its own id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(145)]
        string ValueFormat
        {
            [System.Runtime.InteropServices.DispIdAttribute(145)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(145)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Crosses as VARIANT_BOOL, true as -1 and false as 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(146)]
        bool ValueVisible
        {
            [System.Runtime.InteropServices.DispIdAttribute(146)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(146)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Independent of ValueVisible; each flag has its own dispatch id and is set on its own.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(147)]
        bool ValueAsPercent
        {
            [System.Runtime.InteropServices.DispIdAttribute(147)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(147)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Cursor for the series area, kept apart from Cursor at 40 and LegendCursor at 149; each
        /// has its own file loader and its own handle getter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(148)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
        GRDisplayCursor SeriesCursor
        {
            [System.Runtime.InteropServices.DispIdAttribute(148)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(148)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            set;
        }
        
        /// <summary>
        /// Like SeriesCursor but for the legend area; LoadLegendCursorFile at 183 and
        /// _LegendCursorHandle at 191 belong to it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(149)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
        GRDisplayCursor LegendCursor
        {
            [System.Runtime.InteropServices.DispIdAttribute(149)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(149)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            set;
        }
        
        /// <summary>
        /// The bar width is given as a percentage held in a short.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(160)]
        short BarWidthPercent
        {
            // A 16-bit short; an int variable needs an explicit (short) cast, and the declaration
            // sets no bounds on the percentage.
            [System.Runtime.InteropServices.DispIdAttribute(160)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(160)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Crosses as VARIANT_BOOL; it sits in the bar band at 161, next to BarWidthPercent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(161)]
        bool BarSingleSeriesColor
        {
            [System.Runtime.InteropServices.DispIdAttribute(161)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(161)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The only member in the line band at 170; a 16-bit short like the other size values here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(170)]
        short LineWeight
        {
            [System.Runtime.InteropServices.DispIdAttribute(170)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(170)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// PrepareSnapShot and SnapShot are separate calls under neighbouring ids; calling order is
        /// left to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(180)]
        void PrepareSnapShot();
        
        /// <summary>
        /// Takes no arguments and returns nothing; a failure from the control arrives only as a
        /// thrown exception from its HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(181)]
        void SnapShot();
        
        /// <summary>
        /// Loads a cursor from a file path for the series area, matching LoadCursorFile for the
        /// whole control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(182)]
        void LoadSeriesCursorFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// Path passed as a BSTR for the call only, like LoadSeriesCursorFile at 182.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(183)]
        void LoadLegendCursorFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// Read-only handles for the series and legend cursors, carried in 32 bits like
        /// _CursorHandle.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(190)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int _SeriesCursorHandle
        {
            // Read as an int; widen it with new IntPtr(value) where an API expects IntPtr.
            [System.Runtime.InteropServices.DispIdAttribute(190)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
            get;
        }
        
        /// <summary>
        /// Last member of the interface and so its last vtable slot; a new member appended after it
        /// takes the next slot without moving earlier ones.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(191)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int _LegendCursorHandle
        {
            // Getter only under id 191; no setter is declared, so the handle changes only through
            // LegendCursor or LoadLegendCursorFile on the native side.
            [System.Runtime.InteropServices.DispIdAttribute(191)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
            get;
        }
    }
}
