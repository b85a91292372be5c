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
        [DispId(0x19)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRSection GetSectionFromPos([In] short xPos, [In] short yPos);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x1a)]
        IGRColumnContentCell GetContentCellFromPos([In] short xPos, [In] short yPos);
        [DispId(0x1b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRColumnTitleCell GetTitleCellFromPos([In] short xPos, [In] short yPos);
        [DispId(0x1c)]
        void PostColumnLayout();
        /// <summary>
        /// Columns are addressed by name here, not by index.
        /// </summary>
        [DispId(0x1d)]
        bool GetColumnVisible([In, MarshalAs(UnmanagedType.BStr)] string ColumnName);
        [DispId(0x1e)]
        void SetColumnVisible([In, MarshalAs(UnmanagedType.BStr)] string ColumnName, [In] bool Visible);
        [DispId(0x1f)]
        void UpdateView();
        [DispId(0x24)]
        void ResortRefresh();
        [DispId(0x25)]
        void UpdateSelCell();
        [DispId(0x26)]
        void UpdateSelRow();
        [DispId(0x27)]
        void UpdateControl([In, MarshalAs(UnmanagedType.Interface)] IGRControl pControl);
        [DispId(40)]
        void Update();
    }
}
