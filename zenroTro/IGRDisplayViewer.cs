/*
 * Exposes a COM viewer object to .NET through the imported interface with the GUID below, so calls
 * on a reference go to the native component by DispId. Properties cover selection, scrolling,
 * sorting, borders and page gaps, and methods cover refreshing, starting and stopping, hit-testing
 * positions and redrawing parts of the view. Because the interface is dual and imported, vtable
 * calls follow declaration order, so members must not be reordered.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface for the viewer. Members are bound by DispId, and the hex ids run from
    /// 0x15 to 40 with gaps, which must be kept as declared.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible), Guid("FBA070AB-385F-4988-B7A1-CE6B72799B48")]
    public interface IGRDisplayViewer
    {
        /// <summary>
        /// Properties carry the DispIds that AxGRDisplayViewer gives them.
        /// </summary>
        [DispId(1)]
        GridppReport Report { [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(1)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
        /// <summary>
        /// Each property's get and set share one DispId, which COM tells apart as property get and
        /// property put.
        /// </summary>
        [DispId(4)]
        int SelRowNo { [DispId(4)] get; [DispId(4)] [param: In] set; }
        [DispId(5)]
        int SelColumnNo { [DispId(5)] get; [DispId(5)] [param: In] set; }
        [DispId(6)]
        int VScrollPos { [DispId(6)] get; [DispId(6)] [param: In] set; }
        [DispId(7)]
        int HScrollPos { [DispId(7)] get; [DispId(7)] [param: In] set; }
        /// <summary>
        /// RowCount has no setter, so code can read it but not assign it.
        /// </summary>
        [DispId(8)]
        int RowCount { [DispId(8)] get; }
        [DispId(9)]
        int SortColumnNo { [DispId(9)] get; [DispId(9)] [param: In] set; }
        /// <summary>
        /// DispId -504 is the standard stock id for BorderStyle, and ComAliasName links the enum to
        /// its type-library alias.
        /// </summary>
        [DispId(-504), ComAliasName("zenroTro.GRViewerBorderStyle")]
        GRViewerBorderStyle BorderStyle { [DispId(-504)] [return: ComAliasName("zenroTro.GRViewerBorderStyle")] get; [DispId(-504)] [param: In, ComAliasName("zenroTro.GRViewerBorderStyle")] set; }
        /// <summary>
        /// Refresh, Start and Stop take no arguments and return nothing.
        /// </summary>
        [DispId(0x15)]
        void Refresh();
        [DispId(0x16)]
        void Start();
        [DispId(0x17)]
        void Stop();
        /// <summary>
        /// Positions are 16-bit shorts, so coordinates outside that range cannot be passed. The
        /// four hit-test methods take the same x and y pair.
        /// </summary>
        [DispId(0x18)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRControl GetControlFromPos([In] short xPos, [In] short yPos);
        /// <summary>
        /// Hit-test results come back as COM interface pointers, not managed objects.
        /// </summary>
        [DispId(0x19)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRSection GetSectionFromPos([In] short xPos, [In] short yPos);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x1a)]
        IGRColumnContentCell GetContentCellFromPos([In] short xPos, [In] short yPos);
        [DispId(0x1b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRColumnTitleCell GetTitleCellFromPos([In] short xPos, [In] short yPos);
        /// <summary>
        /// PostColumnLayout takes no arguments.
        /// </summary>
        [DispId(0x1c)]
        void PostColumnLayout();
        /// <summary>
        /// Columns are addressed by name here, not by index.
        /// </summary>
        [DispId(0x1d)]
        bool GetColumnVisible([In, MarshalAs(UnmanagedType.BStr)] string ColumnName);
        /// <summary>
        /// The column name is passed as a BSTR, like the name given to GetColumnVisible.
        /// </summary>
        [DispId(0x1e)]
        void SetColumnVisible([In, MarshalAs(UnmanagedType.BStr)] string ColumnName, [In] bool Visible);
        [DispId(0x1f)]
        void UpdateView();
        /// <summary>
        /// Ids jump from 0x1f to 0x24, and 0x20 to 0x23 are not declared here.
        /// </summary>
        [DispId(0x24)]
        void ResortRefresh();
        [DispId(0x25)]
        void UpdateSelCell();
        [DispId(0x26)]
        void UpdateSelRow();
        [DispId(0x27)]
        void UpdateControl([In, MarshalAs(UnmanagedType.Interface)] IGRControl pControl);
        /// <summary>
        /// DispId 40 is decimal and equals 0x28, the next id after 0x27.
        /// </summary>
        [DispId(40)]
        void Update();
        /// <summary>
        /// Ids from here are written in decimal, starting at 50.
        /// </summary>
        [DispId(50)]
        bool ShowHeader { [DispId(50)] get; [DispId(50)] [param: In] set; }
        [DispId(51)]
        bool ShowFooter { [DispId(51)] get; [DispId(51)] [param: In] set; }
        /// <summary>
        /// The four gap properties are shorts, not ints.
        /// </summary>
        [DispId(52)]
        short LeftGap { [DispId(52)] get; [DispId(52)] [param: In] set; }
        [DispId(53)]
        short RightGap { [DispId(53)] get; [DispId(53)] [param: In] set; }
        [DispId(54)]
        short TopGap { [DispId(54)] get; [DispId(54)] [param: In] set; }
        [DispId(55)]
        short BottomGap { [DispId(55)] get; [DispId(55)] [param: In] set; }
        [DispId(56)]
        bool Resortable { [DispId(56)] get; [DispId(56)] [param: In] set; }
        [DispId(57)]
        bool ResortCaseSensitive { [DispId(57)] get; [DispId(57)] [param: In] set; }
        /// <summary>
        /// Ids jump from 57 to 60.
        /// </summary>
        [DispId(60)]
        bool ResortDefaultAsc { [DispId(60)] get; [DispId(60)] [param: In] set; }
        [DispId(61)]
        bool GridTitle3D { [DispId(61)] get; [DispId(61)] [param: In] set; }
    }
}
