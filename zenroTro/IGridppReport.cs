/*
 * Declares two COM interop interfaces: one through which managed code drives an unmanaged report
 * object, and one of dispatch callbacks carrying click, key, mouse and selection data.
 * IGridppReport is dual, so early-bound calls use vtable slots taken from declaration order, while
 * late-bound callers use each member's DispId. Its members pass strings as BSTR, indexes and
 * opaque buffers as VARIANT, and raw byte buffers as a reference to the first byte plus a count.
 * _IGRDisplayViewerEvents is dispatch-only, so the source reaches handlers by DispId alone.
 */
namespace zenroTro
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport makes the runtime wrap an existing COM object instead of a managed implementation,
    /// and the Guid must equal the interface IID the object answers to. With no InterfaceType
    /// attribute the default is dual, so members must stay in their declared order: moving one
    /// shifts every later vtable slot and misroutes early-bound calls.
    /// </summary>
    [ComImport, ComConversionLoss, Guid("4FA44042-1421-46DE-9ACA-A44753FF06C6"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IGridppReport : IGRObject
    {
        /// <summary>
        /// DispIds here are not ascending (1000 and 1001 precede 7, 50 and 60); they matter only to
        /// late-bound callers, while the slot comes from position.
        /// </summary>
        [DispId(1000), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjSave();
        [DispId(1001), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjLoad();
        /// <summary>
        /// Index is marshaled as a VARIANT, so a boxed int arrives as VT_I4 and a string as
        /// VT_BSTR; the interface itself does not restrict which one is passed.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRReportFooter get_ReportFooter([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(50), MethodImpl(MethodImplOptions.InternalCall)]
        void About();
        [DispId(51), MethodImpl(MethodImplOptions.InternalCall)]
        bool Register([In, MarshalAs(UnmanagedType.BStr)] string SerialNo);
        [DispId(52), MethodImpl(MethodImplOptions.InternalCall)]
        double PixelsToUnit([In] int Pixels);
        [DispId(60), MethodImpl(MethodImplOptions.InternalCall)]
        int SystemVarValue([In, ComAliasName("zenroTro.GRSystemVarType")] GRSystemVarType SystemVar);
        [DispId(56), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRControl ControlByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(57), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRColumn ColumnByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(58), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRField FieldByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(59), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRParameter ParameterByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(70), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRParameter AddParameter([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, ComAliasName("zenroTro.GRParameterDataType")] GRParameterDataType DataType);
        [DispId(71), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRDetailGrid InsertDetailGrid();
        [DispId(72), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRPageHeader InsertPageHeader();
        [DispId(73), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRPageFooter InsertPageFooter();
        [DispId(74), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRReportHeader InsertReportHeader();
        [DispId(75), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRReportFooter InsertReportFooter();
        [DispId(80), MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        [DispId(81), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteDetailGrid();
        [DispId(82), MethodImpl(MethodImplOptions.InternalCall)]
        void DeletePageHeader();
        [DispId(83), MethodImpl(MethodImplOptions.InternalCall)]
        void DeletePageFooter();
        /// <summary>
        /// Unlike the page header and footer deletes, the report header and footer deletes take a
        /// VARIANT Index, matching get_ReportFooter.
        /// </summary>
        [DispId(84), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteReportHeader([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(85), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteReportFooter([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Only this member of the loop-print group takes a GRPrintGenerateStyle and returns a
        /// result; LoopPrint and EndLoopPrint take no arguments.
        /// </summary>
        [DispId(53), MethodImpl(MethodImplOptions.InternalCall)]
        bool BeginLoopPrint([In, ComAliasName("zenroTro.GRPrintGenerateStyle")] GRPrintGenerateStyle GenerateStyle);
        [DispId(54), MethodImpl(MethodImplOptions.InternalCall)]
        void EndLoopPrint();
        [DispId(55), MethodImpl(MethodImplOptions.InternalCall)]
        void LoopPrint();
        [DispId(90), MethodImpl(MethodImplOptions.InternalCall)]
        void Print([In] bool ShowPrintDialog);
        /// <summary>
        /// PrintEx and PrintPreviewEx add a GRPrintGenerateStyle argument to the Print and
        /// PrintPreview signatures; PrintPreviewEx also takes a third flag, MaximizeWindow.
        /// </summary>
        [DispId(91), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintEx([In, ComAliasName("zenroTro.GRPrintGenerateStyle")] GRPrintGenerateStyle GenerateStyle, [In] bool ShowPrintDialog);
        [DispId(92), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintPreview([In] bool ShowModal);
        [DispId(93), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintPreviewEx([In, ComAliasName("zenroTro.GRPrintGenerateStyle")] GRPrintGenerateStyle GenerateStyle, [In] bool ShowModal, [In] bool MaximizeWindow);
        [DispId(86), MethodImpl(MethodImplOptions.InternalCall)]
        void GenerateDocumentFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(94), MethodImpl(MethodImplOptions.InternalCall)]
        bool LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(95), MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// Buf travels as a VARIANT; a managed byte[] passed here marshals as a SAFEARRAY of
        /// VT_UI1, and SaveToVariant hands back whatever VARIANT the object fills, unboxed to
        /// object.
        /// </summary>
        [DispId(96), MethodImpl(MethodImplOptions.InternalCall)]
        bool LoadFromVariant([In, MarshalAs(UnmanagedType.Struct)] object Buf);
        [DispId(97), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object SaveToVariant();
        /// <summary>
        /// The ref byte parameter passes the address of the first byte, so callers pass ref
        /// buffer[0] and buffer.Length; a 4096-byte array gives ByteCount 4096. An empty array
        /// cannot be passed this way because buffer[0] throws IndexOutOfRangeException before the
        /// call.
        /// </summary>
        [DispId(98), MethodImpl(MethodImplOptions.InternalCall)]
        bool LoadFromMemory([In] ref byte pData, [In] uint ByteCount);
        [DispId(99), MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveToMemory([Out] IntPtr ppData, out uint pBytesCount);
        /// <summary>
        /// LoadFromStr and SaveToStr move the same content as a single BSTR instead of a byte
        /// buffer.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall)]
        bool LoadFromStr([In, MarshalAs(UnmanagedType.BStr)] string Data);
        [DispId(101), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string SaveToStr();
        [DispId(102), MethodImpl(MethodImplOptions.InternalCall)]
        void ForceNewPage();
        [DispId(105), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadBackImageFromFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);
        /// <summary>
        /// Same pointer-plus-count convention as LoadFromMemory; BytesCount must not exceed the
        /// array length, because the callee reads from the pinned first byte onward.
        /// </summary>
        [DispId(106), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadBackImageFromMemory([In] ref byte pBuffer, [In] uint BytesCount);
        [DispId(107), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadWatermarkFromFile([In, MarshalAs(UnmanagedType.BStr)] string PathFile);
        /// <summary>
        /// Watermark loading mirrors the back-image pair: a path as BSTR, or a first-byte reference
        /// plus a uint byte count.
        /// </summary>
        [DispId(108), MethodImpl(MethodImplOptions.InternalCall)]
        void LoadWatermarkFromMemory([In] ref byte pBuffer, [In] uint BytesCount);
        [DispId(111), MethodImpl(MethodImplOptions.InternalCall)]
        void Export();
        [DispId(112), MethodImpl(MethodImplOptions.InternalCall)]
        void ExportDirect([In, ComAliasName("zenroTro.GRExportType")] GRExportType ExportType, [In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] bool ShowOptionDlg);
        /// <summary>
        /// PrepareExport returns an IGRExportOption for the given GRExportType; UnprepareExport
        /// takes no arguments.
        /// </summary>
        [DispId(113), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IGRExportOption PrepareExport([In, ComAliasName("zenroTro.GRExportType")] GRExportType ExportType);
        [DispId(114), MethodImpl(MethodImplOptions.InternalCall)]
        void UnprepareExport();
        /// <summary>
        /// Options are switched one at a time by GRSharePrintSetupOption, or all at once by the two
        /// parameterless members that follow; SharePrintSetupGetOptionEnabled reads a single flag
        /// back.
        /// </summary>
        [DispId(120), MethodImpl(MethodImplOptions.InternalCall)]
        void SharePrintSetupSetOptionEnabled([In, ComAliasName("zenroTro.GRSharePrintSetupOption")] GRSharePrintSetupOption Option, [In] bool Enabled);
        [DispId(121), MethodImpl(MethodImplOptions.InternalCall)]
        void SharePrintSetupEnableAllOptions();
        [DispId(122), MethodImpl(MethodImplOptions.InternalCall)]
        void SharePrintSetupDisableAllOptions();
        [DispId(123), MethodImpl(MethodImplOptions.InternalCall)]
        bool SharePrintSetupGetOptionEnabled([In, ComAliasName("zenroTro.GRSharePrintSetupOption")] GRSharePrintSetupOption Option);
        /// <summary>
        /// _ObjSaveBegin/_ObjSaveEnd and _ObjLoadBegin/_ObjLoadEnd each split one operation over
        /// two calls, and _ObjLoadEof returns a bool between them; their slots must keep this
        /// relative order like every other member.
        /// </summary>
        [DispId(200), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjSaveBegin();
        [DispId(201), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjSaveEnd([Out] IntPtr ppData, out uint pBytesCount);
        /// <summary>
        /// BytesCount is the length of the buffer starting at pData, the same convention as
        /// LoadFromMemory.
        /// </summary>
        [DispId(202), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjLoadBegin([In] ref byte pData, [In] uint BytesCount);
        [DispId(203), MethodImpl(MethodImplOptions.InternalCall)]
        void _ObjLoadEnd();
        [DispId(204), MethodImpl(MethodImplOptions.InternalCall)]
        bool _ObjLoadEof();
        /// <summary>
        /// Returns the GridppReport type marshaled as a COM interface pointer; _DestroyProxyReport
        /// takes no argument.
        /// </summary>
        [DispId(205), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        GridppReport _CreateProxyReport();
        [DispId(206), MethodImpl(MethodImplOptions.InternalCall)]
        void _DestroyProxyReport();
        /// <summary>
        /// FHidden only hides the member from type library browsers; it still occupies its vtable
        /// slot and stays callable.
        /// </summary>
        [DispId(210), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
        void _RefreshPrinter();
        /// <summary>
        /// The OLE_HANDLE alias is metadata; the handle crosses as a 32-bit int.
        /// </summary>
        [DispId(221), MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("stdole.OLE_HANDLE")]
        int get__SystemImage([In, ComAliasName("zenroTro.GRSystemImage")] GRSystemImage SystemImage);
    }

    /// <summary>
    /// InterfaceIsIDispatch means every call arrives through IDispatch::Invoke keyed by DispId, so
    /// member order here does not route calls and members can be listed in any order.
    /// </summary>
    [ComImport, Guid("2564DCE8-FEDB-4EB6-B7F9-5026F7F1041E"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _IGRDisplayViewerEvents
    {
        /// <summary>
        /// The negative DispIds from -600 to -607 are the standard OLE stock event identifiers for
        /// click, double-click, key and mouse events; the other events use the small positive ids 1
        /// to 14.
        /// </summary>
        [DispId(-600), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-601)]
        void DblClick();
        /// <summary>
        /// Key is a 16-bit virtual-key code and Shift carries the GRShiftStates modifier state.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-602)]
        void KeyDown([In, ComAliasName("zenroTro.GRShiftStates")] GRShiftStates Shift, [In] short Key);
        /// <summary>
        /// Key is one signed byte, so a character code above 127 arrives negative; code 200 arrives
        /// as -56 and is recovered with (byte)Key.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-603)]
        void KeyPress([In] sbyte Key);
        [DispId(-604), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyUp([In, ComAliasName("zenroTro.GRShiftStates")] GRShiftStates Shift, [In] short Key);
        /// <summary>
        /// xPos and yPos are 16-bit, limited to -32768 through 32767.
        /// </summary>
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown([In, ComAliasName("zenroTro.GRMouseButton")] GRMouseButton Button, [In, ComAliasName("zenroTro.GRShiftStates")] GRShiftStates Shift, [In] short xPos, [In] short yPos);
        /// <summary>
        /// MouseUp is listed before MouseMove yet keeps DispId -607; the DispId, not position,
        /// decides which handler Invoke reaches.
        /// </summary>
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp([In, ComAliasName("zenroTro.GRMouseButton")] GRMouseButton Button, [In, ComAliasName("zenroTro.GRShiftStates")] GRShiftStates Shift, [In] short xPos, [In] short yPos);
        [DispId(-606), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove([In, ComAliasName("zenroTro.GRShiftStates")] GRShiftStates Shift, [In] short xPos, [In] short yPos);
        /// <summary>
        /// The eight handlers from ControlClick to TitleCellDblClick each receive only the sender,
        /// typed as the specific object interface that was clicked.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ControlClick([In, MarshalAs(UnmanagedType.Interface)] IGRControl pSender);
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ControlDblClick([In, MarshalAs(UnmanagedType.Interface)] IGRControl pSender);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SectionClick([In, MarshalAs(UnmanagedType.Interface)] IGRSection pSender);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SectionDblClick([In, MarshalAs(UnmanagedType.Interface)] IGRSection pSender);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void ContentCellClick([In, MarshalAs(UnmanagedType.Interface)] IGRColumnContentCell pSender);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ContentCellDblClick([In, MarshalAs(UnmanagedType.Interface)] IGRColumnContentCell pSender);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void TitleCellClick([In, MarshalAs(UnmanagedType.Interface)] IGRColumnTitleCell pSender);
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void TitleCellDblClick([In, MarshalAs(UnmanagedType.Interface)] IGRColumnTitleCell pSender);
        /// <summary>
        /// SeriesIndex and GroupIndex are 16-bit values; the same three-argument shape is shared by
        /// all four chart handlers for series and legend clicks.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        void ChartClickSeries([In, MarshalAs(UnmanagedType.Interface)] IGRChart pSender, short SeriesIndex, short GroupIndex);
        [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ChartDblClickSeries([In, MarshalAs(UnmanagedType.Interface)] IGRChart pSender, short SeriesIndex, short GroupIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        void ChartClickLegend([In, MarshalAs(UnmanagedType.Interface)] IGRChart pSender, short SeriesIndex, short GroupIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        void ChartDblClickLegend([In, MarshalAs(UnmanagedType.Interface)] IGRChart pSender, short SeriesIndex, short GroupIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        void ColumnLayoutChange();
        /// <summary>
        /// OldCol and OldRow are the column and row of the previous selection, passed as 32-bit
        /// values.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        void SelectionCellChange([In] int OldCol, [In] int OldRow);
    }
}
