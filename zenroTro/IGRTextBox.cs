namespace zenroTro {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Represents the methods and properties of a text control.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("6A246AC9-1715-40B6-A483-DE9F3E8DA43C")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4288)]
    public interface IGRTextBox : IGRControl {
        
        /// <summary>
        /// The DispIds must match those in the component's type library. Late-bound callers find
        /// members by these numbers, not by name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1000)]
        void _ObjSave();

        [System.Runtime.InteropServices.DispIdAttribute(1001)]
        void _ObjLoad();

        /// <summary>
        /// Strings cross as BSTR in both directions. A null string arrives as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string Name {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// OLE_COLOR is carried in a uint, with red in the low byte, then green, then blue. For
        /// example, pure red is 0x000000FF and pure blue is 0x00FF0000. A value whose high byte is
        /// 0x80 names a system colour index rather than an RGB value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ForeColor {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// There is no setter. Font changes are made through the returned IGRFont, not by swapping
        /// the object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        IGRFont Font {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
        GRControlType ControlType {
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
            get;
        }

        /// <summary>
        /// Left, Top, Width and Height are doubles with no range check here. Whatever the component
        /// does with negative or zero sizes happens on its side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        double Left {
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(9)]
        double Top {
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(10)]
        double Width {
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(11)]
        double Height {
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
        tagGRAnchorStyle Anchor {
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
        GRDockStyle Dock {
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
        GRCenterStyle Center {
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles {
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            set;
        }

        /// <summary>
        /// BorderWidth is a 16-bit signed value, so only -32768 to 32767 can be passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        short BorderWidth {
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BorderColor {
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        string AlignColumn {
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Parent is marshalled as a bare IUnknown and typed as object. A caller must cast it to
        /// the interface it expects before using any members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        object Parent {
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// The As* getters each return the same control viewed through one specific interface. They
        /// share one DispId range, from 23 to 29 and then 35 to 39, which must stay aligned with
        /// the type library.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        IGRTextBox AsTextBox {
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        IGRChart AsChart {
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        IGRStaticBox AsStaticBox {
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        IGRShapeBox AsShapeBox {
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        IGRSystemVarBox AsSystemVarBox {
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        IGRFieldBox AsFieldBox {
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        IGRSummaryBox AsSummaryBox {
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        [System.Runtime.InteropServices.DispIdAttribute(30)]
        string Tag {
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle {
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
        GRPrintType PrintType {
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide {
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        bool Visible {
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// DispIds resume at 35 after Visible (34), so these accessors interleave with ordinary
        /// properties. Their declared position still sets their vtable slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        IGRPictureBox AsPictureBox {
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        IGRRichTextBox AsRichTextBox {
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        IGRMemoBox AsMemoBox {
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        IGRSubReport AsSubReport {
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        IGRLine AsLine {
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
        GRDisplayCursor Cursor {
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            set;
        }

        /// <summary>
        /// The arguments are four edges in left, top, right, bottom order, not a position and a
        /// size. For example, a box at Left 1, Top 2 with Width 3 and Height 1 is set with
        /// SetBounds(1, 2, 4, 3).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void SetBounds(
                    [System.Runtime.InteropServices.In()] double Left, 
                    [System.Runtime.InteropServices.In()] double Top, 
                    [System.Runtime.InteropServices.In()] double Right, 
                    [System.Runtime.InteropServices.In()] double Bottom);
        
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        void BringToFront();

        [System.Runtime.InteropServices.DispIdAttribute(52)]
        void SendToBack();

        /// <summary>
        /// The path crosses as a BSTR and is read by the component, so it is resolved against that
        /// process's view of the file system.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        void LoadCursorFile(
                    [System.Runtime.InteropServices.In()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// This value is read-only and shares the OLE_COLOR layout of BackColor. Its leading
        /// underscore marks it as an internal member of the component's interface, but it still
        /// occupies a vtable slot and cannot be dropped.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint _RealViewBackColor {
            [System.Runtime.InteropServices.DispIdAttribute(70)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
        }

        /// <summary>
        /// OLE_HANDLE is declared as a 32-bit int here, so the handle value is carried in 32 bits.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int _CursorHandle {
            [System.Runtime.InteropServices.DispIdAttribute(71)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
            get;
        }

        /// <summary>
        /// The text box's own members start at DispId 100, after the shared control members. The
        /// gap at 101 must stay, because DispIds are fixed in the type library.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        bool WordWrap {
            [System.Runtime.InteropServices.DispIdAttribute(100)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(100)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(102)]
        bool EndEllipsis {
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(103)]
        bool CanGrow {
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        bool CanShrink {
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextAlign")]
        GRTextAlign TextAlign {
            [System.Runtime.InteropServices.DispIdAttribute(105)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextAlign")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(105)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRTextAlign")]
            set;
        }
        
        /// <summary>
        /// DisplayText has only a getter. The shown text is produced by the component, and this
        /// member cannot set it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        string DisplayText {
            [System.Runtime.InteropServices.DispIdAttribute(106)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        bool ShowMoneyLabel {
            [System.Runtime.InteropServices.DispIdAttribute(107)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(107)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        bool ShowMoneyLine {
            [System.Runtime.InteropServices.DispIdAttribute(108)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(108)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// The numbering jumps from 108 to 119 here, and these two members must keep both their
        /// DispIds and their order after ShowMoneyLine.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        string _ExportXlsFormat {
            [System.Runtime.InteropServices.DispIdAttribute(119)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// All four values are out parameters filled by the component in a single call. The value
        /// arrives as a VARIANT converted to object, so its runtime type varies, and pDataType
        /// states which GRFieldType the callee assigned to it. The two strings are BSTRs owned by
        /// the caller once returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        void _FetchExportData(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] out object pValue, 
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pDisplayText, 
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pFormatText, 
                    [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRFieldType")] out GRFieldType pDataType);
    }
}
