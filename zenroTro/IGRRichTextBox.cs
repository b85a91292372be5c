#pragma warning disable CS1591

namespace zenroTro {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport means there is no managed implementation, so instances only ever wrap native
    /// objects. Casting such a wrapper to this type runs QueryInterface with the GUID below, so
    /// changing that GUID makes every such cast throw InvalidCastException. The TypeLibType flags
    /// mark the interface as dual and non-extensible: it is reachable both by vtable and by
    /// IDispatch, and it adds no members at run time. The runtime does not place a base interface's
    /// members into a derived ComImport interface's vtable, so every member called through this
    /// type must be declared here itself, in slot order.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("C04A6148-7511-41EF-8062-BD89A0A92D40")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IGRRichTextBox : zenroTro.IGRControl {
        
        /// <summary>
        /// Its DispId of 1000 is far from the others, but IDispatch finds members by number, not by
        /// order. Its place as the first vtable slot comes only from its position in this
        /// declaration, so moving it shifts every later slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1000)]
        void _ObjSave();
        
        /// <summary>
        /// No member here sets PreserveSig, so the native HRESULT is hidden from the signature. A
        /// failure code is raised as an exception, usually COMException, and success returns
        /// nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1001)]
        void _ObjLoad();
        
        /// <summary>
        /// Strings cross as BSTRs. On get, the marshaler copies the returned BSTR into a managed
        /// string and frees the native copy. On set, a null string travels as a null BSTR rather
        /// than an empty one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string Name {
            // The getter and setter repeat the property's DispId. Under IDispatch they share
            // DispId 1 and differ only in the invoke kind, property get versus property put.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // InAttribute marks the value as input only, so nothing is copied back to the caller
            // after the call returns.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// OLE_COLOR is a 32-bit value, held here as uint. A plain RGB colour is laid out as
        /// 0x00BBGGRR, so pure red is 0x000000FF and pure blue is 0x00FF0000. A high byte of 0x80
        /// marks a system colour index instead of RGB.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// This uses the same OLE_COLOR layout as BackColor. To convert a System.Drawing.Color, use
        /// ColorTranslator.ToOle cast to uint, not Color.ToArgb. ToArgb gives opaque red as
        /// 0xFFFF0000, which puts red in the wrong byte and 0xFF in the high byte.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint ForeColor {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        /// <summary>
        /// Font has no setter, so assigning it from C# does not compile; changes go through the
        /// returned IGRFont object. MarshalAs Interface makes the runtime wrap the returned pointer
        /// in a wrapper typed as IGRFont.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        zenroTro.IGRFont Font {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// ComAliasName only records the type library's alias name for the enum. It does not change
        /// marshaling, which passes the enum as its underlying integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
        zenroTro.GRControlType ControlType {
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRControlType")]
            get;
        }
        
        /// <summary>
        /// Left, Top, Width and Height are plain 8-byte doubles, and their declarations give no
        /// unit or range. The marshaler passes any double, including negative values, unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        double Left {
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        double Top {
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        double Width {
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        double Height {
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// The CLR type is tagGRAnchorStyle while the alias reads GRAnchorStyles. The compiler only
        /// checks the CLR type. The value crosses as the enum's underlying integer, so any number
        /// cast to the enum, combined flags included, reaches the native side as is.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
        zenroTro.tagGRAnchorStyle Anchor {
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAnchorStyles")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
        zenroTro.GRDockStyle Dock {
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDockStyle")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
        zenroTro.GRCenterStyle Center {
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRCenterStyle")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
        zenroTro.GRBorderStyles BorderStyles {
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBorderStyles")]
            set;
        }
        
        /// <summary>
        /// BorderWidth is a 16-bit signed short, so it only holds -32768 to 32767. An int must be
        /// cast first: in an unchecked context, a cast of 40000 wraps to -25536 before the call is
        /// made.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        short BorderWidth {
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// BorderColor uses the same 0x00BBGGRR OLE_COLOR layout as BackColor and ForeColor, with
        /// the same 0x80 high byte for system colours.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BorderColor {
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        string AlignColumn {
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Parent is marshaled as IUnknown into a plain object, so the caller must cast it to the
        /// interface it needs. That cast runs QueryInterface and throws InvalidCastException when
        /// the native object does not support the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        object Parent {
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// Each As getter returns a wrapper for a different interface under its own DispId (23 to
        /// 29 and 35 to 39). Nothing in these declarations fixes what comes back when the object is
        /// of another kind. A null interface pointer arrives as null, so test the result before
        /// use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        zenroTro.IGRTextBox AsTextBox {
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        zenroTro.IGRChart AsChart {
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        zenroTro.IGRStaticBox AsStaticBox {
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        zenroTro.IGRShapeBox AsShapeBox {
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        zenroTro.IGRSystemVarBox AsSystemVarBox {
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        zenroTro.IGRFieldBox AsFieldBox {
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        zenroTro.IGRSummaryBox AsSummaryBox {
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
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
        zenroTro.tagGRBackStyle BackStyle {
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRBackStyle")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
        zenroTro.GRPrintType PrintType {
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRPrintType")]
            set;
        }
        
        /// <summary>
        /// Here too the alias name, GRAlignColumnStyle, differs from the CLR enum name. Only
        /// tagGRAlignColumnSideStyle matters to the compiler and to marshaling, which passes its
        /// underlying integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
        zenroTro.tagGRAlignColumnSideStyle AlignColumnSide {
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRAlignColumnStyle")]
            set;
        }
        
        /// <summary>
        /// In a COM interface a bool marshals by default as VARIANT_BOOL, a 2-byte value where true
        /// is -1 and false is 0. The native side therefore never sees a 4-byte Win32 BOOL here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        bool Visible {
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        zenroTro.IGRPictureBox AsPictureBox {
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The return type is this same interface, so the result exposes exactly the members
        /// declared in this file.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        zenroTro.IGRRichTextBox AsRichTextBox {
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        zenroTro.IGRMemoBox AsMemoBox {
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        zenroTro.IGRSubReport AsSubReport {
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        zenroTro.IGRLine AsLine {
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// DispIds jump from 40 to 50 after Cursor. Gaps are harmless, because IDispatch looks
        /// members up by number and the vtable goes by declaration position alone.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
        zenroTro.GRDisplayCursor Cursor {
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("zenroTro.GRDisplayCursor")]
            set;
        }
        
        /// <summary>
        /// The four doubles go by position in the order Left, Top, Right, Bottom. All four share
        /// one type, so swapped arguments compile without error. Named arguments in C# must use
        /// these parameter names.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        void SetBounds([System.Runtime.InteropServices.InAttribute()] double Left, [System.Runtime.InteropServices.InAttribute()] double Top, [System.Runtime.InteropServices.InAttribute()] double Right, [System.Runtime.InteropServices.InAttribute()] double Bottom);
        
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        void BringToFront();
        
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        void SendToBack();
        
        /// <summary>
        /// The path crosses as a BSTR and the method returns void. The only sign that a file could
        /// not be used is an exception raised from a failing HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        void LoadCursorFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// No setter is declared for _RealViewBackColor, so it can only be read. The value uses the
        /// OLE_COLOR layout described at BackColor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint _RealViewBackColor {
            [System.Runtime.InteropServices.DispIdAttribute(70)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
            get;
        }
        
        /// <summary>
        /// OLE_HANDLE is declared as a 32-bit int, not an IntPtr, so the value has the same width
        /// in 32-bit and 64-bit processes. Treat it as an opaque number from the native side. It
        /// has no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
        int _CursorHandle {
            [System.Runtime.InteropServices.DispIdAttribute(71)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_HANDLE")]
            get;
        }
        
        /// <summary>
        /// CanGrow and CanShrink marshal as VARIANT_BOOL like Visible, and each has its own getter
        /// and setter under DispIds 101 and 102.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        bool CanGrow {
            [System.Runtime.InteropServices.DispIdAttribute(101)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(101)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        bool CanShrink {
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// DataField follows the same BSTR rules as Name: null goes out as a null BSTR, and
        /// returned strings are copied and their native copy is freed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        string DataField {
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// A BSTR holds length-prefixed UTF-16, so RTF text crosses whole in both directions with
        /// no ANSI conversion by the marshaler. A null string is sent as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        string RTF {
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The path crosses as a BSTR. As with every member here, a failing HRESULT from the load
        /// is raised as an exception, not returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        void LoadFromFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathFile);
        
        /// <summary>
        /// ref byte marshals as a pointer to a single byte, pinned for the call, so BytesCount is
        /// the only length the native side receives. Pass the first array element with the array
        /// length, for example ref data[0] and (uint)data.Length for a 512-byte array. The count
        /// must not exceed the bytes from that element onward. An empty array has no element 0, so
        /// ref data[0] throws IndexOutOfRangeException before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        void LoadFromMemory([System.Runtime.InteropServices.InAttribute()] ref byte pBuffer, [System.Runtime.InteropServices.InAttribute()] uint BytesCount);
        
        /// <summary>
        /// As the last declaration, _Prepare holds the final vtable slot. Any member added to the
        /// native interface must be appended after it here, so every earlier slot keeps its
        /// position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(150)]
        void _Prepare();
    }
}
#pragma warning restore CS1591
