/*
 * Describes to the .NET runtime a COM dual interface for a detail grid object. Managed code uses
 * it to read and set the grid's appearance, column, paging and printing options, and to call its
 * column and group-title methods on an object created by the COM component. The member attributes
 * decide how values cross the boundary: colors travel as OLE_COLOR integers, strings as BSTRs,
 * child objects as interface pointers, and object parameters as VARIANTs. The interface holds no
 * state of its own, and every call goes to the COM object.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID is the IID the runtime asks for when a COM object is cast to this interface, and
    /// the cast fails if the object does not implement it. Because the interface is dual,
    /// early-bound calls go through vtable slots taken from member declaration order, so members
    /// must not be reordered, inserted or removed. The DispId values serve late-bound IDispatch
    /// calls.
    /// </summary>
    [ComImport, Guid("CB11F828-A97B-4BC3-9B7A-9D2DDEB1C229"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)]
    public interface IGRDetailGrid : IGRObject
    {
        [DispId(1000)]
        void _ObjSave();
        [DispId(1001)]
        void _ObjLoad();

        /// <summary>
        /// OLE_COLOR is a 32-bit value in COLORREF layout with red in the lowest byte, so pure red
        /// is 0x000000FF and pure blue is 0x00FF0000. Every color property below uses the same
        /// encoding.
        /// </summary>
        [DispId(1), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        /// <summary>
        /// Only a getter is declared, so the font object can be read but not replaced through this
        /// interface. Columns, Groups, Recordset, ColumnContent and ColumnTitle follow the same
        /// pattern.
        /// </summary>
        [DispId(2)]
        IGRFont Font
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(4), ComAliasName("stdole.OLE_COLOR")]
        uint SelectionBackColor
        {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(5), ComAliasName("stdole.OLE_COLOR")]
        uint SelectionForeColor
        {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(6)]
        string Name
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        [DispId(17), ComAliasName("zenroTro.GRBorderStyles")]
        GRBorderStyles BorderStyles
        {
            [return: ComAliasName("zenroTro.GRBorderStyles")]
            get;
            [param: In, ComAliasName("zenroTro.GRBorderStyles")]
            set;
        }
        /// <summary>
        /// A short limits the width to -32768..32767 before it reaches the COM object. An int
        /// outside that range must be cast, and it wraps: 40000 becomes -25536. ColLineWidth,
        /// RowLineWidth, FixCols and PageColumnCount share this range.
        /// </summary>
        [DispId(18)]
        short BorderWidth
        {
            get;
            [param: In]
            set;
        }
        [DispId(20), ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor
        {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(101)]
        short FixCols
        {
            get;
            [param: In]
            set;
        }
        [DispId(103)]
        bool AlwaysShowHScrollBar
        {
            get;
            [param: In]
            set;
        }
        [DispId(104)]
        bool AlwaysShowVScrollBar
        {
            get;
            [param: In]
            set;
        }
        [DispId(110)]
        IGRColumns Columns
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(112)]
        IGRGroups Groups
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(113)]
        IGRRecordset Recordset
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(133)]
        bool CenterView
        {
            get;
            [param: In]
            set;
        }
        [DispId(159), ComAliasName("stdole.OLE_COLOR")]
        uint BackgroundColor
        {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(160), ComAliasName("stdole.OLE_COLOR")]
        uint LineColor
        {
            [return: ComAliasName("stdole.OLE_COLOR")]
            get;
            [param: In, ComAliasName("stdole.OLE_COLOR")]
            set;
        }
        [DispId(161), ComAliasName("zenroTro.GRPageColumnDirection")]
        GRPageColumnDirection PageColumnDirection
        {
            [return: ComAliasName("zenroTro.GRPageColumnDirection")]
            get;
            [param: In, ComAliasName("zenroTro.GRPageColumnDirection")]
            set;
        }
        [DispId(162)]
        short PageColumnCount
        {
            get;
            [param: In]
            set;
        }
        /// <summary>
        /// Unlike the short counts and widths, the spacing is a double, so fractional values pass
        /// through unchanged.
        /// </summary>
        [DispId(163)]
        double PageColumnSpacing
        {
            get;
            [param: In]
            set;
        }
        [DispId(165)]
        IGRColumnContent ColumnContent
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(166)]
        IGRColumnTitle ColumnTitle
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(167)]
        bool ColumnMove
        {
            get;
            [param: In]
            set;
        }
        [DispId(168)]
        bool ColumnResize
        {
            get;
            [param: In]
            set;
        }
        [DispId(169)]
        bool ShowColLine
        {
            get;
            [param: In]
            set;
        }
        [DispId(170)]
        bool ShowRowLine
        {
            get;
            [param: In]
            set;
        }
        [DispId(171)]
        bool RowSelection
        {
            get;
            [param: In]
            set;
        }
        [DispId(174), ComAliasName("zenroTro.GRColumnPrintAdaptMethod")]
        GRColumnPrintAdaptMethod PrintAdaptMethod
        {
            [return: ComAliasName("zenroTro.GRColumnPrintAdaptMethod")]
            get;
            [param: In, ComAliasName("zenroTro.GRColumnPrintAdaptMethod")]
            set;
        }
        [DispId(175)]
        bool PrintAdaptRepeat
        {
            get;
            [param: In]
            set;
        }
        [DispId(176), ComAliasName("zenroTro.GRNewPageStyle")]
        GRNewPageStyle NewPage
        {
            [return: ComAliasName("zenroTro.GRNewPageStyle")]
            get;
            [param: In, ComAliasName("zenroTro.GRNewPageStyle")]
            set;
        }
        [DispId(177)]
        bool AppendBlankRow
        {
            get;
            [param: In]
            set;
        }
        [DispId(178)]
        short ColLineWidth
        {
            get;
            [param: In]
            set;
        }
        [DispId(179)]
        short RowLineWidth
        {
            get;
            [param: In]
            set;
        }

        /// <summary>
        /// RowNo goes in, and three values come back through out parameters, which the runtime
        /// marshals as pointers that the COM side fills. A failing HRESULT is turned into an
        /// exception, so the out values are only meaningful when the call returns normally.
        /// </summary>
        [DispId(201)]
        void _GetRowInfo([In] int RowNo, out int pDataNo, [ComAliasName("zenroTro.GRGridRowType")] out GRGridRowType pType, out int pGroupIndex);
        [DispId(202)]
        int _GetRowCount();
        /// <summary>
        /// This follows the same pattern as _GetRowInfo: Index selects an entry, and the group
        /// index plus the begin and end data row numbers come back as out values.
        /// </summary>
        [DispId(203)]
        void _GetOccupyColumnGroupInfo([In] int Index, out int pGroupIndex, out int pBeginDataRowNo, out int pEndDataRowNo);
        [DispId(204)]
        int _GetOccupyColumnGroupCount();
        /// <summary>
        /// Name, Title and DataField all cross as BSTRs. DataField lacks [In], but a by-value
        /// string parameter is marshaled inward by default, so it behaves like the others. The
        /// returned interface pointer is wrapped in a runtime callable wrapper.
        /// </summary>
        [DispId(206)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRColumn AddColumn([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string Title, [MarshalAs(UnmanagedType.BStr)] string DataField, [In] double Width);
        [DispId(207)]
        void ClearColumns();
        [DispId(208)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRColumnTitleCell FindGroupTitleCell([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(209)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRColumnTitleCell AddGroupTitle([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string Title);
        [DispId(210)]
        void ClearGroupTitles();
        /// <summary>
        /// UnmanagedType.Struct marshals the object as a VARIANT, so the boxed type picks the
        /// variant type: an int argument arrives as VT_I4 and a string as VT_BSTR. StartNewGroup
        /// passes its GroupIndex the same way.
        /// </summary>
        [DispId(211)]
        void ColumnMoveToEnd([In, MarshalAs(UnmanagedType.Struct)] object ColumnIndex);
        [DispId(213)]
        void StartNewGroup([In, MarshalAs(UnmanagedType.Struct)] object GroupIndex);
        /// <summary>
        /// FHidden marks the method as hidden in the type library, so object browsers do not list
        /// it, but the runtime still calls it like any other member. Both arguments are passed as
        /// interface pointers.
        /// </summary>
        [DispId(220), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _MoveSubTitleToEnd([In, MarshalAs(UnmanagedType.Interface)] IGRColumnTitleCells pOwnerTitles, [In, MarshalAs(UnmanagedType.Interface)] IGRColumnTitleCell pSubTitle);
    }
}
