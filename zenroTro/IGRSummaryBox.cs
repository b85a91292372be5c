namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;
    
    
    /// <summary>Dispatch interface for Summary Box Control</summary>
    [ComImport]
    [TypeLibType(4288)]
    [Guid("24DE1EBE-5D9C-40EC-A11A-21AF7D0C0D36")]
    public interface IGRSummaryBox : IGRTextBox
    {
        
        /// <summary>Save object to the vault.</summary>
        [DispId(1000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void _ObjSave();

        /// <summary>Load object from the vault.</summary>
        [DispId(1001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void _ObjLoad();

        /// <summary>getting or setting the control's name.</summary>
        [DispId(1)]
        string Name
        {
            // Every accessor repeats the property's DispId, because late-bound callers resolve the
            // member by that number, not by name. Changing one side alone splits the getter and
            // setter onto different dispatch members.
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            // The setter takes the name as a BStr marshalled in, so the engine receives its own
            // copy of the string and later changes on the .NET side do not reach it.
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>Getting or setting the back color that is drawn at the background of the label box.</summary>
        [DispId(2)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            // OLE_COLOR is carried as a uint, so a colour from System.Drawing has to be converted
            // first, for example with ColorTranslator.ToOle, rather than passed as an ARGB int.
            [DispId(2)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            // Whatever colour value is written here is what the engine draws behind the box,
            // subject to BackStyle, and _RealViewBackColor reports the colour actually used for
            // rendering.
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>Getting or setting the fore color that is used to draw any text found in the label box.</summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(3)]
        uint ForeColor
        {
            // This is the same OLE_COLOR encoding as BackColor, so the same conversion applies to
            // any colour passed in.
            [DispId(3)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>Retrieving a CGrFont object.</summary>
        [DispId(4)]
        IGRFont Font
        {
            // The font comes back as a COM interface with no setter, so a font change is made
            // through the returned object rather than by assigning a new one.
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Getting the control type of the control.</summary>
        [DispId(5)]
        [ComAliasName("zenroTro.GRControlType")]
        GRControlType ControlType
        {
            // The control type is read-only, so the kind of control cannot be changed through this
            // interface.
            [DispId(5)]
            [return: ComAliasName("zenroTro.GRControlType")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>getting or setting the left coordinates of the control.</summary>
        [DispId(8)]
        double Left
        {
            // Left, Top, Width and Height are doubles in the engine's page units, and each setter
            // moves or resizes one edge at a time.
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            // Setting Left alone moves the box, and SetBounds is there to set position and size in
            // a single call.
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>getting or setting the top coordinates of the control.</summary>
        [DispId(9)]
        double Top
        {
            // Top is measured in the same units as Left.
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>getting or setting the width of the control.</summary>
        [DispId(10)]
        double Width
        {
            // Width pairs with Left, so the right edge equals Left plus Width. For example, Left
            // 1.0 with Width 2.5 gives a right edge of 3.5.
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>getting or setting the height of the control.</summary>
        [DispId(11)]
        double Height
        {
            // Height pairs with Top, so the bottom edge equals Top plus Height.
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(11)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Getting or setting the anchor style(s) that control its size in relation to the anchors.</summary>
        [DispId(12)]
        [ComAliasName("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor
        {
            // GRAnchorStyles is a flags-style enum marshalled as its underlying integer.
            [DispId(12)]
            [return: ComAliasName("zenroTro.GRAnchorStyles")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(12)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRAnchorStyles")]
            set;
        }

        /// <summary>Getting or setting a value indicating which edge of the control is docked to its parent control and determines how the control is resized with thier parent.</summary>
        [ComAliasName("zenroTro.GRDockStyle")]
        [DispId(13)]
        GRDockStyle Dock
        {
            // Dock is marshalled as the integer value of GRDockStyle.
            [DispId(13)]
            [return: ComAliasName("zenroTro.GRDockStyle")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(13)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRDockStyle")]
            set;
        }

        /// <summary>Getting or setting which way the control will be centered on the page.</summary>
        [ComAliasName("zenroTro.GRCenterStyle")]
        [DispId(14)]
        GRCenterStyle Center
        {
            // Center is marshalled as the integer value of GRCenterStyle.
            [DispId(14)]
            [return: ComAliasName("zenroTro.GRCenterStyle")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(14)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRCenterStyle")]
            set;
        }

        /// <summary>Getting or setting the border style of the control.</summary>
        [DispId(17)]
        [ComAliasName("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles
        {
            // GRBorderStyles picks which borders are drawn, while BorderWidth and BorderColor say
            // how they look.
            [DispId(17)]
            [return: ComAliasName("zenroTro.GRBorderStyles")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(17)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRBorderStyles")]
            set;
        }

        /// <summary>Getting or setting the border widths of the control.</summary>
        [DispId(18)]
        short BorderWidth
        {
            // BorderWidth is a 16-bit short, so any width passed in must fit in the range -32768
            // to 32767.
            [DispId(18)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(18)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Getting or setting the border color of the control.</summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(20)]
        uint BorderColor
        {
            // BorderColor uses the same OLE_COLOR encoding as BackColor.
            [DispId(20)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(20)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>Getting or setting the control such as a field box control will align to the top or the bottom of the band. It is only applicable for the field box control objects in report designer</summary>
        [DispId(21)]
        string AlignColumn
        {
            // AlignColumn is a string, while the related side choice is held separately in
            // AlignColumnSide.
            [DispId(21)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(21)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>Retrieving a parent object of the control.</summary>
        [DispId(22)]
        object Parent
        {
            // Parent is marshalled as a bare IUnknown, so the caller has to cast it to the
            // expected interface before using it.
            [DispId(22)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrTextBox object.</summary>
        [DispId(23)]
        IGRTextBox AsTextBox
        {
            // The As* properties return this same control seen through another interface, and
            // which of them give a usable object depends on ControlType.
            [DispId(23)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrChart object.</summary>
        [DispId(24)]
        IGRChart AsChart
        {
            // On a summary box this property belongs to the shared control layout, so its result
            // depends on what the engine returns for this control type.
            [DispId(24)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrStaticBox object.</summary>
        [DispId(25)]
        IGRStaticBox AsStaticBox
        {
            // This property also belongs to the shared control layout.
            [DispId(25)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrShapeBox object.</summary>
        [DispId(26)]
        IGRShapeBox AsShapeBox
        {
            // This property also belongs to the shared control layout.
            [DispId(26)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrSystemVarBox object.</summary>
        [DispId(27)]
        IGRSystemVarBox AsSystemVarBox
        {
            // This property also belongs to the shared control layout.
            [DispId(27)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrFieldBox object.</summary>
        [DispId(28)]
        IGRFieldBox AsFieldBox
        {
            // This property also belongs to the shared control layout.
            [DispId(28)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrSummaryBox object.</summary>
        [DispId(29)]
        IGRSummaryBox AsSummaryBox
        {
            // AsSummaryBox is the view that matches this interface.
            [DispId(29)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>getting or setting the Tag of a control to store a data object with the control. includes all controls in the CGrControls collection.</summary>
        [DispId(30)]
        string Tag
        {
            // Tag is free text that the caller keeps with the control.
            [DispId(30)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(30)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>Getting or setting the back style of the control.</summary>
        [DispId(31)]
        [ComAliasName("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle
        {
            // BackStyle decides whether BackColor is painted at all.
            [DispId(31)]
            [return: ComAliasName("zenroTro.GRBackStyle")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(31)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRBackStyle")]
            set;
        }

        /// <summary>Getting or setting the print option of the control.</summary>
        [DispId(32)]
        [ComAliasName("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
            // PrintType is marshalled as the integer value of GRPrintType.
            [DispId(32)]
            [return: ComAliasName("zenroTro.GRPrintType")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(32)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRPrintType")]
            set;
        }

        /// <summary>Getting or setting the control such as a field box control will align to the left or the right margin of the page. It is only applicable for the field box control objects in report designer</summary>
        [ComAliasName("zenroTro.GRAlignColumnStyle")]
        [DispId(33)]
        tagGRAlignColumnSideStyle AlignColumnSide
        {
            // AlignColumnSide works together with AlignColumn.
            [DispId(33)]
            [return: ComAliasName("zenroTro.GRAlignColumnStyle")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(33)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRAlignColumnStyle")]
            set;
        }

        /// <summary>getting or setting value to determine whether the user can see the control.</summary>
        [DispId(34)]
        bool Visible
        {
            // Visible is a COM boolean that the runtime maps to a .NET bool.
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Retrieving a CGrPictureBox object.</summary>
        [DispId(35)]
        IGRPictureBox AsPictureBox
        {
            // This property also belongs to the shared control layout.
            [DispId(35)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrRichTextBox object.</summary>
        [DispId(36)]
        IGRRichTextBox AsRichTextBox
        {
            // This property also belongs to the shared control layout.
            [DispId(36)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrMemoBox object.</summary>
        [DispId(37)]
        IGRMemoBox AsMemoBox
        {
            // This property also belongs to the shared control layout.
            [DispId(37)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrSubReport object.</summary>
        [DispId(38)]
        IGRSubReport AsSubReport
        {
            // This property also belongs to the shared control layout.
            [DispId(38)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Retrieving a CGrLine object.</summary>
        [DispId(39)]
        IGRLine AsLine
        {
            // This property also belongs to the shared control layout.
            [DispId(39)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Getting or setting the setting the screen behaviour of the cursor when over the control. Not implemented.</summary>
        [DispId(40)]
        [ComAliasName("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor
        {
            // Cursor is marshalled as the integer value of GRDisplayCursor.
            [DispId(40)]
            [return: ComAliasName("zenroTro.GRDisplayCursor")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            // A custom cursor is loaded separately through LoadCursorFile.
            [DispId(40)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRDisplayCursor")]
            set;
        }

        /// <summary>Setting the size and location of the control.</summary>
        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetBounds([In()] double Left, [In()] double Top, [In()] double Right, [In()] double Bottom);

        /// <summary>Raise the control to the front.</summary>
        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void BringToFront();

        /// <summary>Sends the control to the back.</summary>
        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SendToBack();

        /// <summary>Loading a custom mouse cursor from the cursor file.</summary>
        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LoadCursorFile([In()] [MarshalAs(UnmanagedType.BStr)] string PathFile);

        /// <summary>Getting the backcolor that is to be used by the render engine</summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(70)]
        uint _RealViewBackColor
        {
            // This is read-only and gives the colour the render engine actually uses, which may
            // differ from BackColor.
            [DispId(70)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Getting the handle to the cursor to be used by the render engine.</summary>
        [DispId(71)]
        [ComAliasName("stdole.OLE_HANDLE")]
        int _CursorHandle
        {
            // The cursor handle is an OLE_HANDLE carried as a 32-bit int.
            [DispId(71)]
            [return: ComAliasName("stdole.OLE_HANDLE")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Getting or setting value determines whether the control's text wraps on the edge of thecontrol or to let the text goes beyond the control's edge with no wrapping.</summary>
        [DispId(100)]
        bool WordWrap
        {
            // WordWrap interacts with EndEllipsis and CanGrow when the text is longer than the
            // box.
            [DispId(100)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(100)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Getting or setting value determines whether the engine will use the end ellipse mode to front drawing the text that when the text exceeding the boundary line character line will be replaced by three" period" characters. Default is true.</summary>
        [DispId(102)]
        bool EndEllipsis
        {
            // EndEllipsis only shows when the text overflows the box.
            [DispId(102)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(102)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Getting or setting value determines whether the control can grow in the horizontal directions while keeping its top-left coordinates. Default is true.</summary>
        [DispId(103)]
        bool CanGrow
        {
            // CanGrow keeps the top-left coordinates fixed, so any growth happens to the right.
            [DispId(103)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(103)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Getting or setting value determines whether the control can shrink the horizontal directions to a specific length while keeping its top-left coordinates. Default is true.</summary>
        [DispId(104)]
        bool CanShrink
        {
            // CanShrink also keeps the top-left coordinates fixed.
            [DispId(104)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(104)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Getting or setting value that control how data is aligned within a label box control. Not implemented in this version.</summary>
        [ComAliasName("zenroTro.GRTextAlign")]
        [DispId(105)]
        GRTextAlign TextAlign
        {
            // TextAlign is marshalled as the integer value of GRTextAlign.
            [DispId(105)]
            [return: ComAliasName("zenroTro.GRTextAlign")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(105)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRTextAlign")]
            set;
        }

        /// <summary>Getting the actual rendering text that will be drawn on views such as print, preview and exported file.</summary>
        [DispId(106)]
        string DisplayText
        {
            // DisplayText is read-only and holds the text after formatting has been applied.
            [DispId(106)][return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Getting or setting where the money label should placed.</summary>
        [DispId(107)]
        bool ShowMoneyLabel
        {
            // ShowMoneyLabel is a bool flag.
            [DispId(107)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(107)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>getting or setting where the money line should placed.</summary>
        [DispId(108)]
        bool ShowMoneyLine
        {
            // ShowMoneyLine is a bool flag.
            [DispId(108)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(108)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }

        /// <summary>Getting the real format text for field box object.</summary>
        [DispId(119)]
        string _ExportXlsFormat
        {
            // This is the format text used for spreadsheet export, and it is read-only.
            [DispId(119)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>Fetching value from the vault and passed to the destination variable.</summary>
        /// <param name="pValue">Destination variant data type</param>
        /// <param name="pDisplayText">Destination text variable</param>
        /// <param name="pFormatText">Destination text variable</param>
        /// <param name="pDataType">Fetched data type</param>
        [DispId(120)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void _FetchExportData(
            [Out()] 
            [MarshalAs(UnmanagedType.Struct)] 
            out object pValue,
            [Out()] 
            [MarshalAs(UnmanagedType.BStr)] 
            out string pDisplayText,
            [Out()] 
            [MarshalAs(UnmanagedType.BStr)] 
            out string pFormatText, 
            [Out()] 
            [ComAliasName("zenroTro.GRFieldType")] 
            out GRFieldType pDataType);

        /// <summary>Getting or setting the type of summary that need to be performed.</summary>
        [ComAliasName("zenroTro.GRSummaryFun")]
        [DispId(200)]
        GRSummaryFun SummaryFun
        {
            // SummaryFun chooses which aggregation the engine performs over DataField.
            [DispId(200)][return: ComAliasName("zenroTro.GRSummaryFun")]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            // Changing SummaryFun changes how Value and DisplayText are computed.
            [DispId(200)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            [param: ComAliasName("zenroTro.GRSummaryFun")]
            set;
        }

        /// <summary>Getting or setting the data field name for the summary box.</summary>
        [DispId(201)]
        string DataField
        {
            // DataField names the field to summarise, and the name is held as a BStr.
            [DispId(201)][return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            // The field name is passed to the engine as a BStr.
            [DispId(201)]
            [MethodImpl(MethodImplOptions.InternalCall,MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>Getting or setting the data format for the summary box.</summary>
        [DispId(202)]
        string Format
        {
            // Format is the format string that shapes DisplayText from Value.
            [DispId(202)][return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            // Setting Format changes both DisplayText and the export format text.
            [DispId(202)]
            [MethodImpl(MethodImplOptions.InternalCall,MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>An internal verified value keep by this object and may not be the actual output export value.</summary>
        [DispId(203)]
        double Value
        {
            // Value is a double, so the result of every summary type comes back as a double.
            [DispId(203)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            // Writing Value sets the box's internal figure, which may not be the value that is
            // exported.
            [DispId(203)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
    }
}
