/*
 * Declares the managed view of a native COM line control so .NET code can call into it through the
 * runtime's interop layer. ComImport with the Guid marks the interface as an external COM type,
 * and each member is InternalCall, so every property access or method call is forwarded to the
 * native object rather than to any managed body. The members also declared on IGRControl are
 * repeated here ahead of the line-specific pen and endpoint members, because a ComImport
 * interface's vtable slots come from its own declaration order. DispId values give each member the
 * number it answers to under late-bound dispatch, so both the order and the numbers must stay as
 * they are.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace zenroTro
{

    // Summary:
    //     Defines the interface for the Line Control.

    [ComImport]
    [TypeLibType(4288)]
    [Guid("C4ACA069-B92C-401A-B175-354E00D538D9")]
    public interface IGRLine : IGRControl
    {
        /// <summary>
        /// _ObjSave and _ObjLoad take and return nothing, so whatever they persist stays inside the
        /// native object; they hold the first slots of this interface's own vtable and must remain
        /// ahead of Name even though their DispIds are the highest here.
        /// </summary>
        [DispId(1000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjSave();

        /// <summary>
        /// DispIds must be unique within the interface, because late-bound callers look members up
        /// by number; any member added later needs a number not already used (1 to 107, 1000,
        /// 1001).
        /// </summary>
        [DispId(1001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjLoad();

        // Summary:
        //     Gets or sets the name of a control.

        [DispId(1)]
        string Name
        {
            // Getter and setter repeat the property's DispId so both accessors map to one dispatch
            // member, as property-get and property-put; the returned BSTR is converted by the
            // marshaller into a managed string.
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // [In] means the string is marshalled only toward the native side; nothing the callee
            // does to it is copied back.
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        // Summary:
        //     Gets or sets the background color of a control.

        [DispId(2)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            // OLE_COLOR is only an alias on a uint: the raw 32-bit color word crosses unchanged,
            // so converting to or from System.Drawing.Color is the caller's job.
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            // The value is passed straight through with no range check on the managed side.
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        // Summary:
        //     Gets or sets the foreground color of a control.

        [DispId(3)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ForeColor
        {
            // Uses the same raw OLE_COLOR encoding as BackColor.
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

        // Summary:
        //     Gets the font of a Control.

        [DispId(4)]
        IGRFont Font
        {
            // There is no setter, so the font reference itself cannot be replaced through this
            // interface; the interface pointer comes back wrapped as a managed runtime-callable
            // wrapper.
            [DispId(4)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        // Summary:
        //     Gets control type.

        [DispId(5)]
        [ComAliasName("zenroTro.GRControlType")]
        GRControlType ControlType
        {
            // Read-only; ComAliasName only records the type-library name and has no effect on how
            // the enum value is marshalled.
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRControlType")]
            get;
        }

        // Summary:
        //     Gets or sets the left edge position of a Control.

        [DispId(8)]
        double Left
        {
            // Left, Top, Width and Height are plain doubles at DispIds 8 to 11; no member here
            // uses 6 or 7, and dispatch numbers need not be contiguous.
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // Each setter is a separate COM call; SetBounds (DispId 50) takes four values in one
            // call.
            [DispId(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        // Summary:
        //     Gets or sets the top edge position of a Control.

        [DispId(9)]
        double Top
        {
            // Same marshalling as Left; position values are not validated on the managed side.
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(9)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        // Summary:
        //     Gets or sets the width of a Control.

        [DispId(10)]
        double Width
        {
            // Width is read and written independently of Left, so changing one does not change the
            // other through this interface.
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        // Summary:
        //     Gets or sets the height of a Control.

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

        // Summary:
        //     Gets or sets the anchor settings for a Control.

        [ComAliasName("zenroTro.GRAnchorStyles")]
        [DispId(12)]
        tagGRAnchorStyle Anchor
        {
            // The C# type tagGRAnchorStyle differs from the alias name GRAnchorStyles; the alias
            // is metadata only, and the value crosses as the enum's underlying integer.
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

        // Summary:
        //     Gets or sets the dock settings for a control.

        [ComAliasName("zenroTro.GRDockStyle")]
        [DispId(13)]
        GRDockStyle Dock
        {
            // Dock follows the same get/put pairing under DispId 13.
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

        // Summary:
        //     Gets or sets the center settings for a control.

        [ComAliasName("zenroTro.GRCenterStyle")]
        [DispId(14)]
        GRCenterStyle Center
        {
            // Center uses DispId 14; no member here uses 15 or 16.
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

        // Summary:
        //     Gets or sets the borders for a control.

        [ComAliasName("zenroTro.GRBorderStyles")]
        [DispId(17)]
        GRBorderStyles BorderStyles
        {
            // BorderStyles and BorderWidth, Color below, are three separate properties, so
            // changing a border's look can take up to three round trips.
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

        // Summary:
        //     Gets or sets the border size for a control.

        [DispId(18)]
        short BorderWidth
        {
            // BorderWidth is a 16-bit short, so only values from -32768 to 32767 can be passed.
            [DispId(18)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(18)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        // Summary:
        //     Gets or sets the border color for a control.

        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(20)]
        uint BorderColor
        {
            // BorderColor carries the same raw OLE_COLOR word as the other color properties.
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

        // Summary:
        //     Gets or sets the align column settings for a control.

        [DispId(21)]
        string AlignColumn
        {
            // AlignColumn is marshalled as a BSTR in both directions, like Name and Tag.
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

        // Summary:
        //     Gets the parent object of a control.

        [DispId(22)]
        object Parent
        {
            // Parent comes back as a bare IUnknown, so callers receive a plain object and must
            // cast it to a specific COM interface; that cast makes the wrapper query the native
            // object and throws InvalidCastException if the interface is not supported.
            [DispId(22)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }

        // Summary:
        //     Gets a reference to a TextBox Control.

        [DispId(23)]
        IGRTextBox AsTextBox
        {
            // Each As* getter is its own dispatch member returning an interface pointer that the
            // marshaller wraps as a managed object.
            [DispId(23)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// AsChart, AsStaticBox, AsShapeBox and AsSystemVarBox occupy consecutive DispIds 24 to 27.
        /// </summary>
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

        [DispId(26)]
        IGRShapeBox AsShapeBox
        {
            [DispId(26)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Read-only like the other As* getters; there is no setter to swap the referenced object.
        /// </summary>
        [DispId(27)]
        IGRSystemVarBox AsSystemVarBox
        {
            [DispId(27)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        // Summary:
        //     Gets a reference to a Field Control.

        [DispId(28)]
        IGRFieldBox AsFieldBox
        {
            [DispId(28)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// DispId 29; AsSummaryBox keeps its slot between AsFieldBox and Tag.
        /// </summary>
        [DispId(29)]
        IGRSummaryBox AsSummaryBox
        {
            [DispId(29)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        // Summary:
        //     Gets or sets a value associated with a control.

        [DispId(30)]
        string Tag
        {
            // Tag is a free string stored and returned by the native side, marshalled as a BSTR.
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

        // Summary:
        //     Gets or sets the back style for a control.

        [DispId(31)]
        [ComAliasName("zenroTro.GRBackStyle")]
        tagGRBackStyle BackStyle
        {
            // BackStyle uses the tag-prefixed C# type, while its alias names GRBackStyle; only the
            // type library sees the alias.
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

        // Summary:
        //     Gets or sets the print type for a control.

        [DispId(32)]
        [ComAliasName("zenroTro.GRPrintType")]
        GRPrintType PrintType
        {
            // PrintType follows the same get/put pairing under DispId 32.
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

        // Summary:
        //     Gets or sets the align column side for a control.

        [DispId(33)]
        [ComAliasName("zenroTro.GRAlignColumnStyle")]
        tagGRAlignColumnSideStyle AlignColumnSide
        {
            // AlignColumnSide works alongside AlignColumn (DispId 21) but is set through its own
            // separate call.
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

        // Summary:
        //     Gets or sets visibility for a control.

        [DispId(34)]
        bool Visible
        {
            // With no MarshalAs, the bool crosses as the COM default VARIANT_BOOL.
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(34)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        // Summary:
        //     Gets a reference to a Picture Control.

        [DispId(35)]
        IGRPictureBox AsPictureBox
        {
            // AsPictureBox, AsRichTextBox, AsMemoBox and AsSubReport continue the As* getters at
            // DispIds 35 to 38.
            [DispId(35)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        // Summary:
        //     Gets a reference to the Rich Text Box Control.

        [DispId(36)]
        IGRRichTextBox AsRichTextBox
        {
            [DispId(36)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        // Summary:
        //     Gets a reference to the Memo Control.

        [DispId(37)]
        IGRMemoBox AsMemoBox
        {
            [DispId(37)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        // Summary:
        //     Gets a reference to a SubReport Object.

        [DispId(38)]
        IGRSubReport AsSubReport
        {
            [DispId(38)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Returns the same interface type being declared here, at DispId 39.
        /// </summary>
        [DispId(39)]
        IGRLine AsLine
        {
            [DispId(39)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        // Summary:
        //     Gets or sets the mouse pointer shape.

        [ComAliasName("zenroTro.GRDisplayCursor")]
        [DispId(40)]
        GRDisplayCursor Cursor
        {
            // Cursor selects the pointer shape by enum value; LoadCursorFile (DispId 53) supplies
            // one from a file path instead.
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

        // Summary:
        //     Sets the bounds for a control.

        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetBounds([In] double Left, [In] double Top, [In] double Right, [In] double Bottom);

        // Summary:
        //     Moves the control to the front of the z-order.

        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void BringToFront();

        // Summary:
        //     Moves the control to the back of the z-order.

        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SendToBack();

        // Summary:
        //     Loads the cursor for a control from the file.

        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LoadCursorFile([In] [MarshalAs(UnmanagedType.BStr)] string PathFile);

        /// <summary>
        /// Read-only and encoded like BackColor, but it is a distinct member at DispId 70, so
        /// reading BackColor does not read this value.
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

        // Summary:
        //     Gets the cursor handle of a control.

        [ComAliasName("stdole.OLE_HANDLE")]
        [DispId(71)]
        int _CursorHandle
        {
            // The handle arrives as a plain 32-bit int, the underlying type this interface gives
            // OLE_HANDLE.
            [DispId(71)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_HANDLE")]
            get;
        }

        /// <summary>
        /// PenStyle, PenWidth, PenColor and the endpoint coordinates start a separate DispId range
        /// from 101 and must stay after all repeated IGRControl members to keep their vtable slots.
        /// </summary>
        [DispId(101)]
        [ComAliasName("zenroTro.GRPenStyle")]
        GRPenStyle PenStyle
        {
            [DispId(101)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("zenroTro.GRPenStyle")]
            get;
            [DispId(101)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("zenroTro.GRPenStyle")]
            set;
        }

        /// <summary>
        /// PenWidth is a 16-bit short, like BorderWidth, limiting it to -32768 through 32767.
        /// </summary>
        [DispId(102)]
        short PenWidth
        {
            [DispId(102)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(102)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// PenColor is a raw OLE_COLOR word, independent of ForeColor and BorderColor.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR")]
        [DispId(103)]
        uint PenColor
        {
            [DispId(103)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [DispId(103)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: ComAliasName("stdole.OLE_COLOR")]
            set;
        }

        /// <summary>
        /// X1, Y1, X2 and Y2 each have their own setter, so moving both endpoints takes four
        /// separate COM calls.
        /// </summary>
        [DispId(104)]
        double X1
        {
            [DispId(104)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(104)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Y1 pairs with X1 as one endpoint but is stored through its own dispatch member.
        /// </summary>
        [DispId(105)]
        double Y1
        {
            [DispId(105)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(105)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// X2 and Y2 use DispIds 106 and 107, the last numbers in the interface.
        /// </summary>
        [DispId(106)]
        double X2
        {
            [DispId(106)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(106)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }

        /// <summary>
        /// Y2 is the final vtable slot; any new member appended after it gets the next slot without
        /// shifting existing ones.
        /// </summary>
        [DispId(107)]
        double Y2
        {
            [DispId(107)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(107)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
    }

}
