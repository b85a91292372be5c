/*
 * Declares the COM interop view of a report element built on IGRTextBox, so managed code can read
 * and set its layout, colours, text and export data held by a native component. No member has a
 * managed body: each call goes through the runtime's COM interop, which marshals arguments
 * according to the MarshalAs and In attributes and raises a failing HRESULT as an exception.
 * Members are laid out in declaration order and each carries a DispId, so vtable callers depend on
 * the order and late-bound callers depend on the numbers. Members shared with the base interface
 * come first, then text members from DispId 100 to 120, then this element's own Text and Parameter
 * at 200 and 201.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    
    /// <summary>
    /// Interface IGRStaticBox
    /// </summary>
    [TypeLibType(4288)]
    [ComImport()]
    [Guid("B4AF4881-7230-4AE0-8D3A-02F96F339454")]
    public interface IGRStaticBox : IGRTextBox
    {
        /// <summary>
        /// The underscore-prefixed members mirror slots in the type library. They must stay
        /// declared, even if unused, to keep the slots that follow them in the right place.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1000)]
        void _ObjSave();
        
        /// <summary>
        /// _ObjLoad sits at 1001, directly after _ObjSave at 1000. Neither takes arguments nor
        /// returns a value, so a failure shows up only as an exception raised from the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1001)]
        void _ObjLoad();
        
        /// <summary>
        /// Each accessor repeats the property's DispId because late-bound IDispatch callers resolve
        /// by that number. Changing a DispId breaks those callers even when vtable calls still
        /// work.
        /// </summary>
        [DispId(1)]
        string Name
        {
            // BStr marshalling turns the native string into a managed string on return and
            // allocates a BSTR for the call on set.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // On set, a null managed string is sent as a null BSTR. The In attribute means nothing
            // is copied back into the argument after the call.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// OLE_COLOR is carried as an unsigned 32-bit value, so colour values are passed through
        /// without conversion to System.Drawing.Color.
        /// </summary>
        [DispId(2)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            // The getter and setter both keep DispId 2, the property's own number, so IDispatch
            // property-get and property-put calls on that number reach these two accessors.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            // A managed Color has to be converted before it is assigned. For example,
            // ColorTranslator.ToOle(Color.Red) gives the int 255, which is then cast and passed as
            // 255u.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// ForeColor uses the same uint OLE_COLOR mapping as BackColor, so the same conversions
        /// apply in both directions.
        /// </summary>
        [DispId(3)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Only a getter is declared. There is no slot for assigning a whole font object through
        /// this interface.
        /// </summary>
        [DispId(4)]
        IGRFont Font
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The getter is read-only here. The element's kind cannot be changed through this
        /// property.
        /// </summary>
        [DispId(5)]
        [ComAliasName("zenroTro.GRControlType")]
        GRControlType ControlType
        {
            // The enum is returned as its underlying integer. A value that the managed
            // GRControlType does not name still arrives and casts without error, so a switch over
            // it needs a default branch.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            [return: ComAliasName("zenroTro.GRControlType")]
            get;
        }
        
        /// <summary>
        /// The DispIds jump from 5 to 8 here, and they later skip 15, 16 and 19. Only the numbers
        /// declared in this interface are reachable through it.
        /// </summary>
        [DispId(8)]
        double Left
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(8)]
            [param: In()]
            set;
        }
        
        [DispId(9)]
        double Top
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(9)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Width relates to the Right argument of SetBounds as Right = Left + Width. For example,
        /// Left 1.5 with Width 3 corresponds to Right 4.5.
        /// </summary>
        [DispId(10)]
        double Width
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(10)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// In the same way, Bottom = Top + Height, so Top 2 with Height 2 corresponds to Bottom 4.
        /// </summary>
        [DispId(11)]
        double Height
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(11)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(11)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The property type is tagGRAnchorStyle while the alias says GRAnchorStyles. ComAliasName
        /// only records the type library's name and does not change how the value is marshalled.
        /// </summary>
        [DispId(12)]
        [ComAliasName("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(12)]
            [return: ComAliasName("zenroTro.GRAnchorStyles")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(12)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRAnchorStyles")]
            set;
        }
        
        [DispId(13)]
        [ComAliasName("zenroTro.GRDockStyle")]
        GRDockStyle Dock
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(13)]
            [return: ComAliasName("zenroTro.GRDockStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(13)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRDockStyle")]
            set;
        }
        
        [DispId(14)]
        [ComAliasName("zenroTro.GRCenterStyle")]
        GRCenterStyle Center
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(14)]
            [return: ComAliasName("zenroTro.GRCenterStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(14)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRCenterStyle")]
            set;
        }
        
        [DispId(17)]
        [ComAliasName("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(17)]
            [return: ComAliasName("zenroTro.GRBorderStyles")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(17)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRBorderStyles")]
            set;
        }
        
        /// <summary>
        /// BorderWidth is a 16-bit short, so only values from -32768 to 32767 fit. A larger int has
        /// to be range-checked before the cast, because an unchecked conversion wraps it: for
        /// example, 40000 becomes -25536.
        /// </summary>
        [DispId(18)]
        short BorderWidth
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(18)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(18)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// BorderColor uses the same OLE_COLOR mapping as BackColor and ForeColor, so one
        /// conversion helper serves all three.
        /// </summary>
        [DispId(20)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(20)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(20)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// AlignColumn is a string marshalled as a BSTR in both directions. The separate
        /// AlignColumnSide at DispId 33 carries an enum rather than text.
        /// </summary>
        [DispId(21)]
        string AlignColumn
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(21)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(21)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Returned as IUnknown, so callers get a plain object. They must cast it to the interface
        /// they need, and the cast performs a QueryInterface that throws if it is unsupported.
        /// </summary>
        [DispId(22)]
        object Parent
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(22)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// The As... properties are typed views of the same element. Which of them yield a usable
        /// object depends on the native side, which cannot be seen from these declarations.
        /// </summary>
        [DispId(23)]
        IGRTextBox AsTextBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(23)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(24)]
        IGRChart AsChart
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(24)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(25)]
        IGRStaticBox AsStaticBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(25)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(26)]
        IGRShapeBox AsShapeBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(26)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(27)]
        IGRSystemVarBox AsSystemVarBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(27)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(28)]
        IGRFieldBox AsFieldBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(28)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(29)]
        IGRSummaryBox AsSummaryBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(29)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// No meaning for Tag is declared on this side. It is a string that round-trips as a BSTR,
        /// and a null value is sent as a null BSTR.
        /// </summary>
        [DispId(30)]
        string Tag
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(30)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(30)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The enum type name tagGRBackStyle differs from its alias GRBackStyle, the same pattern
        /// as Anchor and AlignColumnSide. Only the enum type decides how the value is marshalled.
        /// </summary>
        [DispId(31)]
        [ComAliasName("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(31)]
            [return: ComAliasName("zenroTro.GRBackStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(31)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRBackStyle")]
            set;
        }
        
        [DispId(32)]
        [ComAliasName("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(32)]
            [return: ComAliasName("zenroTro.GRPrintType")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(32)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRPrintType")]
            set;
        }
        
        [DispId(33)]
        [ComAliasName("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(33)]
            [return: ComAliasName("zenroTro.GRAlignColumnStyle")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(33)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRAlignColumnStyle")]
            set;
        }
        
        /// <summary>
        /// With no MarshalAs, a bool on a COM interface is marshalled as a 2-byte VARIANT_BOOL, in
        /// which true travels as -1 and false as 0.
        /// </summary>
        [DispId(34)]
        bool Visible
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(34)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(34)]
            [param: In()]
            set;
        }
        
        [DispId(35)]
        IGRPictureBox AsPictureBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(35)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(36)]
        IGRRichTextBox AsRichTextBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(36)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(37)]
        IGRMemoBox AsMemoBox
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(37)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(38)]
        IGRSubReport AsSubReport
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(38)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(39)]
        IGRLine AsLine
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(39)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Cursor selects a cursor kind by enum. LoadCursorFile at DispId 53 takes a cursor from a
        /// file path instead, and _CursorHandle at 71 reads back a handle.
        /// </summary>
        [DispId(40)]
        [ComAliasName("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(40)]
            [return: ComAliasName("zenroTro.GRDisplayCursor")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(40)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRDisplayCursor")]
            set;
        }
        
        /// <summary>
        /// The last two arguments are named Right and Bottom, not Width and Height, so callers pass
        /// edge positions rather than sizes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(50)]
        void SetBounds([In()] double Left, [In()] double Top, [In()] double Right, [In()] double Bottom);
        
        /// <summary>
        /// Neither BringToFront nor SendToBack takes arguments or returns a value, so their effect
        /// can only be observed through the native element's later state.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(51)]
        void BringToFront();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(52)]
        void SendToBack();
        
        /// <summary>
        /// The path is passed as a BSTR. Any failure to load the file comes back as an HRESULT,
        /// which interop raises as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(53)]
        void LoadCursorFile([In(), MarshalAs(UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// Both members are read-only, with no setter slot.
        /// </summary>
        [DispId(70)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint _RealViewBackColor
        {
            // _RealViewBackColor is a second OLE_COLOR reading, separate from BackColor, and it
            // has no setter.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(70)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
        }
        
        /// <summary>
        /// OLE_HANDLE is mapped to a 32-bit int, so the handle arrives as a 32-bit value.
        /// </summary>
        [DispId(71)]
        [ComAliasName("stdole.OLE_HANDLE")]
        int _CursorHandle
        {
            // The int is signed, so a handle with its top bit set reads as negative: for example,
            // a native 0x80000000 arrives as -2147483648. Wrap it with new IntPtr(value) rather
            // than comparing it against positive limits.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(71)]
            [return: ComAliasName("stdole.OLE_HANDLE")]
            get;
        }
        
        /// <summary>
        /// DispIds 100 to 120 form the group of text members. Of these, 101 and 109 to 118 are not
        /// declared here and so are not reachable through this interface.
        /// </summary>
        [DispId(100)]
        bool WordWrap
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(100)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(100)]
            [param: In()]
            set;
        }
        
        [DispId(102)]
        bool EndEllipsis
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(102)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(102)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// IGRSection also declares CanGrow and CanShrink, but at DispIds 6 and 7. A DispId only
        /// identifies a member together with the interface it belongs to, so numbers must not be
        /// copied between these interfaces.
        /// </summary>
        [DispId(103)]
        bool CanGrow
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(103)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(103)]
            [param: In()]
            set;
        }
        
        [DispId(104)]
        bool CanShrink
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(104)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(104)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// TextAlign keeps its enum type in both accessors, so any integer cast to GRTextAlign is
        /// passed through unchanged by the managed side.
        /// </summary>
        [DispId(105)]
        [ComAliasName("zenroTro.GRTextAlign")]
        GRTextAlign TextAlign
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(105)]
            [return: ComAliasName("zenroTro.GRTextAlign")]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(105)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRTextAlign")]
            set;
        }
        
        /// <summary>
        /// Only a getter is declared. The shown text can be read but not assigned here; writable
        /// content goes through Text instead.
        /// </summary>
        [DispId(106)]
        string DisplayText
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(106)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(107)]
        bool ShowMoneyLabel
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(107)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(107)]
            [param: In()]
            set;
        }
        
        [DispId(108)]
        bool ShowMoneyLine
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(108)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(108)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// _ExportXlsFormat is a read-only BSTR that sits next to _FetchExportData at 120. Its name
        /// keeps the leading underscore used by the type library.
        /// </summary>
        [DispId(119)]
        string _ExportXlsFormat
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(119)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// All four arguments are out-only. pValue is marshalled as a VARIANT
        /// (UnmanagedType.Struct), so its managed type varies with the data and may be null. The
        /// two strings come back as BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(120)]
        void _FetchExportData(
            [MarshalAs(UnmanagedType.Struct)] out object pValue, 
            [MarshalAs(UnmanagedType.BStr)] out string pDisplayText, 
            [MarshalAs(UnmanagedType.BStr)] out string pFormatText, 
            [ComAliasName("zenroTro.GRFieldType")] out GRFieldType pDataType);
        
        /// <summary>
        /// DispIds 200 and 201 belong to the fixed-text element itself. The members above them are
        /// shared with the base interface.
        /// </summary>
        [DispId(200)]
        string Text
        {
            // Setting Text to null sends a null BSTR, while an empty string sends a zero-length
            // BSTR. The two are distinct values on the native side.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(200)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(200)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Parameter is a second read-write string at DispId 201 and is marshalled exactly like
        /// Text.
        /// </summary>
        [DispId(201)]
        string Parameter
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(201)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(201)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
    }
}
