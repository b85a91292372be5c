namespace zenroTro {


  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ChartClickLegendEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ChartClickLegendEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRChart pSender, System.Int16 SeriesIndex, System.Int16 GroupIndex);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ChartClickSeriesEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ChartClickSeriesEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRChart pSender, System.Int16 SeriesIndex, System.Int16 GroupIndex);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ChartDblClickLegendEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ChartDblClickLegendEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRChart pSender, System.Int16 SeriesIndex, System.Int16 GroupIndex);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ChartDblClickSeriesEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ChartDblClickSeriesEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRChart pSender, System.Int16 SeriesIndex, System.Int16 GroupIndex);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ClickEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ColumnLayoutChangeEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ColumnLayoutChangeEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ContentCellClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ContentCellClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRColumnContentCell pSender);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ContentCellDblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ContentCellDblClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRColumnContentCell pSender);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ControlClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ControlClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRControl pSender);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_ControlDblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_ControlDblClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRControl pSender);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_DblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_DblClickEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_KeyDownEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_KeyDownEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 Key);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_KeyPressEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_KeyPressEventHandler([System.Runtime.InteropServices.In] System.SByte Key);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_KeyUpEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_KeyUpEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 Key);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_MouseDownEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_MouseDownEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRMouseButton")] zenroTro.GRMouseButton Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_MouseMoveEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_MouseMoveEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_MouseUpEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_MouseUpEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRMouseButton")] zenroTro.GRMouseButton Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_SectionClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_SectionClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRSection pSender);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_SectionDblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_SectionDblClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRSection pSender);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_SelectionCellChangeEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_SelectionCellChangeEventHandler([System.Runtime.InteropServices.In] System.Int32 OldCol, [System.Runtime.InteropServices.In] System.Int32 OldRow);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_TitleCellClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_TitleCellClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRColumnTitleCell pSender);

  /// <summary>
  ///  委托 zenroTro._IGRDisplayViewerEvents_TitleCellDblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRDisplayViewerEvents_TitleCellDblClickEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRColumnTitleCell pSender);

  /// <summary>
  ///  接口 zenroTro._IGRPrintViewerEvents
  /// </summary>
  [System.Runtime.InteropServices.Guid("A9E920A1-C722-4A81-9FCF-4D5EBFFA21F4")]
  [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
  [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
  [System.Runtime.InteropServices.ComImport()]
  public interface _IGRPrintViewerEvents {

    /// <summary>
    /// DispIds -600 to -607 are the standard OLE stock-event ids for Click, DblClick, KeyDown,
    /// KeyPress, KeyUp, MouseDown, MouseMove and MouseUp. The engine raises these events by those
    /// ids, so they must stay exactly as declared.
    /// </summary>
    [System.Runtime.InteropServices.DispId(-600)]
    [System.Runtime.InteropServices.PreserveSig()]
    void Click();

    /// <summary>
    /// Double-click uses the stock DispId -601, one below Click's -600.
    /// </summary>
    [System.Runtime.InteropServices.DispId(-601)]
    [System.Runtime.InteropServices.PreserveSig()]
    void DblClick();

    /// <summary>
    /// Key is a 16-bit key code, separate from the character passed to KeyPress. Shift holds the
    /// modifier keys held during the press.
    /// </summary>
    [System.Runtime.InteropServices.DispId(-602)]
    [System.Runtime.InteropServices.PreserveSig()]
    void KeyDown([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 Key);

    /// <summary>
    /// Key arrives as a single signed byte. A character code above 127 shows up negative; for
    /// example, 200 arrives as -56 and must be masked with 0xFF to get it back.
    /// </summary>
    [System.Runtime.InteropServices.DispId(-603)]
    [System.Runtime.InteropServices.PreserveSig()]
    void KeyPress([System.Runtime.InteropServices.In] System.SByte Key);

    /// <summary>
    /// KeyUp carries the same Shift and Key pair as KeyDown, so a handler can match a release to
    /// its press.
    /// </summary>
    [System.Runtime.InteropServices.DispId(-604)]
    [System.Runtime.InteropServices.PreserveSig()]
    void KeyUp([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 Key);

    /// <summary>
    /// xPos and yPos are 16-bit, so coordinates are limited to -32768..32767. Button is a single
    /// GRMouseButton value, while Shift carries the modifier state.
    /// </summary>
    [System.Runtime.InteropServices.DispId(-605)]
    [System.Runtime.InteropServices.PreserveSig()]
    void MouseDown([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRMouseButton")] zenroTro.GRMouseButton Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

    [System.Runtime.InteropServices.DispId(-607)]
    [System.Runtime.InteropServices.PreserveSig()]
    void MouseUp([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRMouseButton")] zenroTro.GRMouseButton Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

    /// <summary>
    /// MouseUp is declared before MouseMove, but calls reach a dispatch interface by DispId, not by
    /// position: -606 is MouseMove and -607 is MouseUp. Reordering members is harmless; changing a
    /// DispId sends the event to the wrong method.
    /// </summary>
    [System.Runtime.InteropServices.DispId(-606)]
    [System.Runtime.InteropServices.PreserveSig()]
    void MouseMove([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

    /// <summary>
    /// NewCurPageNo is 16-bit, so page numbers above 32767 cannot be reported through this event.
    /// </summary>
    [System.Runtime.InteropServices.DispId(1)]
    [System.Runtime.InteropServices.PreserveSig()]
    void CurPageChange([System.Runtime.InteropServices.In] System.Int16 NewCurPageNo);

    /// <summary>
    /// StatusChange is the only member here without PreserveSig. Keep that attribute set as
    /// declared so the signature stays the same.
    /// </summary>
    [System.Runtime.InteropServices.DispId(2)]
    void StatusChange();

    /// <summary>
    /// IsHorzRuler is true for the horizontal ruler and false for the vertical one. It is a COM
    /// boolean, marshalled from VARIANT_BOOL.
    /// </summary>
    [System.Runtime.InteropServices.DispId(3)]
    [System.Runtime.InteropServices.PreserveSig()]
    void RulerClick([System.Runtime.InteropServices.In] System.Boolean IsHorzRuler);

    /// <summary>
    /// This is the double-click counterpart of RulerClick and takes the same IsHorzRuler argument.
    /// </summary>
    [System.Runtime.InteropServices.DispId(4)]
    [System.Runtime.InteropServices.PreserveSig()]
    void RulerDblClick([System.Runtime.InteropServices.In] System.Boolean IsHorzRuler);

    /// <summary>
    /// DispIds 7 and 8 are the ids the engine uses for page clicks. The numbers must match the type
    /// library, not follow on from the ids above.
    /// </summary>
    [System.Runtime.InteropServices.DispId(7)]
    [System.Runtime.InteropServices.PreserveSig()]
    void PageClick();

    /// <summary>
    /// PageDblClick fires for a double click on a page and takes no arguments.
    /// </summary>
    [System.Runtime.InteropServices.DispId(8)]
    [System.Runtime.InteropServices.PreserveSig()]
    void PageDblClick();
  }

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_ClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_ClickEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_CurPageChangeEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_CurPageChangeEventHandler([System.Runtime.InteropServices.In] System.Int16 NewCurPageNo);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_DblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_DblClickEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_KeyDownEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_KeyDownEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 Key);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_KeyPressEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_KeyPressEventHandler([System.Runtime.InteropServices.In] System.SByte Key);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_KeyUpEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_KeyUpEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 Key);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_MouseDownEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_MouseDownEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRMouseButton")] zenroTro.GRMouseButton Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_MouseMoveEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_MouseMoveEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_MouseUpEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_MouseUpEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRMouseButton")] zenroTro.GRMouseButton Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("zenroTro.GRShiftStates")] zenroTro.GRShiftStates Shift, [System.Runtime.InteropServices.In] System.Int16 xPos, [System.Runtime.InteropServices.In] System.Int16 yPos);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_PageClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_PageClickEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_PageDblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_PageDblClickEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_RulerClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_RulerClickEventHandler([System.Runtime.InteropServices.In] System.Boolean IsHorzRuler);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_RulerDblClickEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_RulerDblClickEventHandler([System.Runtime.InteropServices.In] System.Boolean IsHorzRuler);

  /// <summary>
  ///  委托 zenroTro._IGRPrintViewerEvents_StatusChangeEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGRPrintViewerEvents_StatusChangeEventHandler();

  /// <summary>
  ///  接口 zenroTro._IGridppReportEvents
  /// </summary>
  [System.Runtime.InteropServices.Guid("330F80F5-4568-4F70-BFCB-683D3B90FEBB")]
  [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
  [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
  [System.Runtime.InteropServices.ComImport()]
  public interface _IGridppReportEvents {

    /// <summary>
    /// Initialize has DispId 1. Report events are dispatched by id through IDispatch (InterfaceType
    /// 2), so the ids, not the member order, bind each handler.
    /// </summary>
    [System.Runtime.InteropServices.DispId(1)]
    [System.Runtime.InteropServices.PreserveSig()]
    void Initialize();

    /// <summary>
    /// pEof is passed by reference so the handler's value goes back to the engine. Setting it to
    /// true tells the engine that no more records follow. Leaving it false keeps FetchRecord being
    /// called, so a handler that never sets it never ends the fetch.
    /// </summary>
    [System.Runtime.InteropServices.DispId(2)]
    [System.Runtime.InteropServices.PreserveSig()]
    void FetchRecord([System.Runtime.InteropServices.In] ref System.Boolean pEof);

    /// <summary>
    /// BeforePostRecord takes no arguments. Any work it does must go through the report object the
    /// handler already holds.
    /// </summary>
    [System.Runtime.InteropServices.DispId(3)]
    [System.Runtime.InteropServices.PreserveSig()]
    void BeforePostRecord();

    /// <summary>
    /// SortFields arrives as a BSTR converted to a managed string. The engine passes the field list
    /// it is about to sort by.
    /// </summary>
    [System.Runtime.InteropServices.DispId(4)]
    [System.Runtime.InteropServices.PreserveSig()]
    void BeforeSort([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string SortFields);

    /// <summary>
    /// ProcessBegin (40) and ProcessEnd (41) bracket a processing run. Their ids sit apart from the
    /// data events (1-4) and the group and page events (50-55).
    /// </summary>
    [System.Runtime.InteropServices.DispId(40)]
    [System.Runtime.InteropServices.PreserveSig()]
    void ProcessBegin();

    /// <summary>
    /// ProcessEnd pairs with ProcessBegin, so cleanup placed here matches the setup done there.
    /// </summary>
    [System.Runtime.InteropServices.DispId(41)]
    [System.Runtime.InteropServices.PreserveSig()]
    void ProcessEnd();

    /// <summary>
    /// pSender is the group whose block is starting. It is marshalled as a COM interface pointer,
    /// so it is only an IGRGroup reference for the duration of the call.
    /// </summary>
    [System.Runtime.InteropServices.DispId(50)]
    [System.Runtime.InteropServices.PreserveSig()]
    void GroupBegin([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRGroup pSender);

    /// <summary>
    /// GroupEnd receives the same kind of IGRGroup sender as GroupBegin, which lets a handler close
    /// per-group state it opened there.
    /// </summary>
    [System.Runtime.InteropServices.DispId(51)]
    [System.Runtime.InteropServices.PreserveSig()]
    void GroupEnd([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRGroup pSender);

    /// <summary>
    /// ProcessRecord (52) and PageProcessRecord (53) are separate events with separate ids. A
    /// handler bound to one is not called for the other.
    /// </summary>
    [System.Runtime.InteropServices.DispId(52)]
    [System.Runtime.InteropServices.PreserveSig()]
    void ProcessRecord();

    /// <summary>
    /// PageProcessRecord shares the no-argument signature of ProcessRecord but has its own DispId,
    /// 53.
    /// </summary>
    [System.Runtime.InteropServices.DispId(53)]
    [System.Runtime.InteropServices.PreserveSig()]
    void PageProcessRecord();

    /// <summary>
    /// PageStart (54) and PageEnd (55) take no arguments. Page state has to be read from the report
    /// itself.
    /// </summary>
    [System.Runtime.InteropServices.DispId(54)]
    [System.Runtime.InteropServices.PreserveSig()]
    void PageStart();

    /// <summary>
    /// PageEnd pairs with PageStart, so per-page state opened there can be closed here.
    /// </summary>
    [System.Runtime.InteropServices.DispId(55)]
    [System.Runtime.InteropServices.PreserveSig()]
    void PageEnd();

    /// <summary>
    /// SectionFormat receives the section as an IGRSection interface. Its DispId is 30, kept apart
    /// from the field event at 20.
    /// </summary>
    [System.Runtime.InteropServices.DispId(30)]
    [System.Runtime.InteropServices.PreserveSig()]
    void SectionFormat([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRSection pSender);

    /// <summary>
    /// pSender is the field whose display text is being produced. The handler works through the
    /// IGRField interface it is given, since the method returns nothing.
    /// </summary>
    [System.Runtime.InteropServices.DispId(20)]
    [System.Runtime.InteropServices.PreserveSig()]
    void FieldGetDisplayText([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRField pSender);
  }

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_BeforePostRecordEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_BeforePostRecordEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_BeforeSortEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_BeforeSortEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string SortFields);

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_FetchRecordEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_FetchRecordEventHandler([System.Runtime.InteropServices.In] ref System.Boolean pEof);

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_FieldGetDisplayTextEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_FieldGetDisplayTextEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRField pSender);

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_GroupBeginEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_GroupBeginEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRGroup pSender);

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_GroupEndEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_GroupEndEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRGroup pSender);

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_InitializeEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_InitializeEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_PageEndEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_PageEndEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_PageProcessRecordEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_PageProcessRecordEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_PageStartEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_PageStartEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_ProcessBeginEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_ProcessBeginEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_ProcessEndEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_ProcessEndEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_ProcessRecordEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_ProcessRecordEventHandler();

  /// <summary>
  ///  委托 zenroTro._IGridppReportEvents_SectionFormatEventHandler
  /// </summary>
  [System.Runtime.InteropServices.ComVisible(false)]
  public delegate void _IGridppReportEvents_SectionFormatEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] zenroTro.IGRSection pSender);

  /// <summary>
  ///  枚举 zenroTro.tagGRAlignColumnSideStyle
  /// </summary>
  public enum tagGRAlignColumnSideStyle : int {

    /// <summary>
    ///  常量 gracsLeft = 1
    /// </summary>
    gracsLeft = 1,

    /// <summary>
    ///  常量 gracsRight = 4
    /// </summary>
    gracsRight = 4,

    /// <summary>
    ///  常量 gracsBoth = 5
    /// </summary>
    gracsBoth = 5,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRAnchorStyle
  /// </summary>
  public enum tagGRAnchorStyle : int {

    /// <summary>
    ///  常量 grasLeft = 1
    /// </summary>
    grasLeft = 1,

    /// <summary>
    ///  常量 grasTop = 2
    /// </summary>
    grasTop = 2,

    /// <summary>
    ///  常量 grasRight = 4
    /// </summary>
    grasRight = 4,

    /// <summary>
    ///  常量 grasBottom = 8
    /// </summary>
    grasBottom = 8,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRBackStyle
  /// </summary>
  public enum tagGRBackStyle : int {

    /// <summary>
    ///  常量 grbkNormal = 1
    /// </summary>
    grbkNormal = 1,

    /// <summary>
    ///  常量 grbkTransparent = 2
    /// </summary>
    grbkTransparent = 2,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRBorderStyle
  /// </summary>
  public enum tagGRBorderStyle : int {

    /// <summary>
    ///  常量 grbsDrawLeft = 1
    /// </summary>
    grbsDrawLeft = 1,

    /// <summary>
    ///  常量 grbsDrawTop = 2
    /// </summary>
    grbsDrawTop = 2,

    /// <summary>
    ///  常量 grbsDrawRight = 4
    /// </summary>
    grbsDrawRight = 4,

    /// <summary>
    ///  常量 grbsDrawBottom = 8
    /// </summary>
    grbsDrawBottom = 8,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRCenterStyle
  /// </summary>
  public enum tagGRCenterStyle : int {

    /// <summary>
    ///  常量 grcsNone = 0
    /// </summary>
    grcsNone = 0,

    /// <summary>
    ///  常量 grcsHorizontal = 1
    /// </summary>
    grcsHorizontal = 1,

    /// <summary>
    ///  常量 grcsVertical = 2
    /// </summary>
    grcsVertical = 2,

    /// <summary>
    ///  常量 grcsBoth = 3
    /// </summary>
    grcsBoth = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRChartType
  /// </summary>
  public enum tagGRChartType : int {

    /// <summary>
    ///  常量 grctBarChart = 1
    /// </summary>
    grctBarChart = 1,

    /// <summary>
    ///  常量 grctPieChart = 2
    /// </summary>
    grctPieChart = 2,

    /// <summary>
    ///  常量 grctLineChart = 3
    /// </summary>
    grctLineChart = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRColumnPrintAdaptMethod
  /// </summary>
  public enum tagGRColumnPrintAdaptMethod : int {

    /// <summary>
    ///  常量 grcpamDiscard = 1
    /// </summary>
    grcpamDiscard = 1,

    /// <summary>
    ///  常量 grcpamWrap = 2
    /// </summary>
    grcpamWrap = 2,

    /// <summary>
    ///  常量 grcpamToNewPage = 3
    /// </summary>
    grcpamToNewPage = 3,

    /// <summary>
    ///  常量 grcpamResizeToFit = 4
    /// </summary>
    grcpamResizeToFit = 4,

    /// <summary>
    ///  常量 grcpamToNewPageRFC = 5
    /// </summary>
    grcpamToNewPageRFC = 5,

    /// <summary>
    ///  常量 grcpamShrinkToFit = 6
    /// </summary>
    grcpamShrinkToFit = 6,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRControlType
  /// </summary>
  public enum tagGRControlType : int {

    /// <summary>
    ///  常量 grctStaticBox = 1
    /// </summary>
    grctStaticBox = 1,

    /// <summary>
    ///  常量 grctShapeBox = 2
    /// </summary>
    grctShapeBox = 2,

    /// <summary>
    ///  常量 grctSystemVarBox = 3
    /// </summary>
    grctSystemVarBox = 3,

    /// <summary>
    ///  常量 grctFieldBox = 4
    /// </summary>
    grctFieldBox = 4,

    /// <summary>
    ///  常量 grctSummaryBox = 5
    /// </summary>
    grctSummaryBox = 5,

    /// <summary>
    ///  常量 grctRichTextBox = 6
    /// </summary>
    grctRichTextBox = 6,

    /// <summary>
    ///  常量 grctPictureBox = 7
    /// </summary>
    grctPictureBox = 7,

    /// <summary>
    ///  常量 grctMemoBox = 8
    /// </summary>
    grctMemoBox = 8,

    /// <summary>
    ///  常量 grctSubReport = 9
    /// </summary>
    grctSubReport = 9,

    /// <summary>
    ///  常量 grctLine = 10
    /// </summary>
    grctLine = 10,

    /// <summary>
    ///  常量 grctChart = 11
    /// </summary>
    grctChart = 11,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRDetailGridRowType
  /// </summary>
  public enum tagGRDetailGridRowType : int {

    /// <summary>
    ///  常量 grgrtRecord = 1
    /// </summary>
    grgrtRecord = 1,

    /// <summary>
    ///  常量 grgrtGroupHeader = 2
    /// </summary>
    grgrtGroupHeader = 2,

    /// <summary>
    ///  常量 grgrtGroupFooter = 3
    /// </summary>
    grgrtGroupFooter = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRDisplayCursor
  /// </summary>
  public enum tagGRDisplayCursor : int {

    /// <summary>
    ///  常量 grdcDefault = 0
    /// </summary>
    grdcDefault = 0,

    /// <summary>
    ///  常量 grdcArrow = 1
    /// </summary>
    grdcArrow = 1,

    /// <summary>
    ///  常量 grdcMagnify = 2
    /// </summary>
    grdcMagnify = 2,

    /// <summary>
    ///  常量 grdcFinger = 3
    /// </summary>
    grdcFinger = 3,

    /// <summary>
    ///  常量 grdcAffirm = 4
    /// </summary>
    grdcAffirm = 4,

    /// <summary>
    ///  常量 grdcNegative = 5
    /// </summary>
    grdcNegative = 5,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRDockStyle
  /// </summary>
  public enum tagGRDockStyle : int {

    /// <summary>
    ///  常量 grdsNone = 0
    /// </summary>
    grdsNone = 0,

    /// <summary>
    ///  常量 grdsLeft = 1
    /// </summary>
    grdsLeft = 1,

    /// <summary>
    ///  常量 grdsTop = 2
    /// </summary>
    grdsTop = 2,

    /// <summary>
    ///  常量 grdsRight = 3
    /// </summary>
    grdsRight = 3,

    /// <summary>
    ///  常量 grdsBottom = 4
    /// </summary>
    grdsBottom = 4,

    /// <summary>
    ///  常量 grdsFill = 5
    /// </summary>
    grdsFill = 5,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRExportImageType
  /// </summary>
  public enum tagGRExportImageType : int {

    /// <summary>
    ///  常量 greitBMP = 1
    /// </summary>
    greitBMP = 1,

    /// <summary>
    ///  常量 greitPNG = 2
    /// </summary>
    greitPNG = 2,

    /// <summary>
    ///  常量 greitJPEG = 3
    /// </summary>
    greitJPEG = 3,

    /// <summary>
    ///  常量 greitGIF = 4
    /// </summary>
    greitGIF = 4,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRExportType
  /// </summary>
  public enum tagGRExportType : int {

    /// <summary>
    ///  常量 gretXLS = 1
    /// </summary>
    gretXLS = 1,

    /// <summary>
    ///  常量 gretTXT = 2
    /// </summary>
    gretTXT = 2,

    /// <summary>
    ///  常量 gretHTM = 3
    /// </summary>
    gretHTM = 3,

    /// <summary>
    ///  常量 gretRTF = 4
    /// </summary>
    gretRTF = 4,

    /// <summary>
    ///  常量 gretPDF = 5
    /// </summary>
    gretPDF = 5,

    /// <summary>
    ///  常量 gretCSV = 6
    /// </summary>
    gretCSV = 6,

    /// <summary>
    ///  常量 gretIMG = 7
    /// </summary>
    gretIMG = 7,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRFieldType
  /// </summary>
  public enum tagGRFieldType : int {

    /// <summary>
    ///  常量 grftString = 1
    /// </summary>
    grftString = 1,

    /// <summary>
    ///  常量 grftInteger = 3
    /// </summary>
    grftInteger = 3,

    /// <summary>
    ///  常量 grftFloat = 5
    /// </summary>
    grftFloat = 5,

    /// <summary>
    ///  常量 grftCurrency = 6
    /// </summary>
    grftCurrency = 6,

    /// <summary>
    ///  常量 grftBoolean = 7
    /// </summary>
    grftBoolean = 7,

    /// <summary>
    ///  常量 grftDateTime = 8
    /// </summary>
    grftDateTime = 8,

    /// <summary>
    ///  常量 grftBinary = 9
    /// </summary>
    grftBinary = 9,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRGrpKpTogetherStyle
  /// </summary>
  public enum tagGRGrpKpTogetherStyle : int {

    /// <summary>
    ///  常量 grgktsNone = 1
    /// </summary>
    grgktsNone = 1,

    /// <summary>
    ///  常量 grgktsFirstDetail = 2
    /// </summary>
    grgktsFirstDetail = 2,

    /// <summary>
    ///  常量 grgktsAll = 3
    /// </summary>
    grgktsAll = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRLineType
  /// </summary>
  public enum tagGRLineType : int {

    /// <summary>
    ///  常量 grltTopLeftToBottomRight = 0
    /// </summary>
    grltTopLeftToBottomRight = 0,

    /// <summary>
    ///  常量 grltBottomLeftToTopRight = 1
    /// </summary>
    grltBottomLeftToTopRight = 1,

    /// <summary>
    ///  常量 grltTopLeftToTopRight = 2
    /// </summary>
    grltTopLeftToTopRight = 2,

    /// <summary>
    ///  常量 grltMiddleLeftToMiddleRight = 3
    /// </summary>
    grltMiddleLeftToMiddleRight = 3,

    /// <summary>
    ///  常量 grltBottomLeftToBottomRight = 4
    /// </summary>
    grltBottomLeftToBottomRight = 4,

    /// <summary>
    ///  常量 grltTopLeftToBottomLeft = 5
    /// </summary>
    grltTopLeftToBottomLeft = 5,

    /// <summary>
    ///  常量 grltTopCenterToBottomCenter = 6
    /// </summary>
    grltTopCenterToBottomCenter = 6,

    /// <summary>
    ///  常量 grltTopRightToBottomRight = 7
    /// </summary>
    grltTopRightToBottomRight = 7,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRMouseButton
  /// </summary>
  public enum tagGRMouseButton : int {

    /// <summary>
    ///  常量 grmbLeft = 1
    /// </summary>
    grmbLeft = 1,

    /// <summary>
    ///  常量 grmbRight = 2
    /// </summary>
    grmbRight = 2,

    /// <summary>
    ///  常量 grmbMiddle = 3
    /// </summary>
    grmbMiddle = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRNewPageColumnStyle
  /// </summary>
  public enum tagGRNewPageColumnStyle : int {

    /// <summary>
    ///  常量 grncsNone = 1
    /// </summary>
    grncsNone = 1,

    /// <summary>
    ///  常量 grncsBefore = 2
    /// </summary>
    grncsBefore = 2,

    /// <summary>
    ///  常量 grncsAfter = 3
    /// </summary>
    grncsAfter = 3,

    /// <summary>
    ///  常量 grncsBeforeAfter = 4
    /// </summary>
    grncsBeforeAfter = 4,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRNewPageStyle
  /// </summary>
  public enum tagGRNewPageStyle : int {

    /// <summary>
    ///  常量 grnpsNone = 1
    /// </summary>
    grnpsNone = 1,

    /// <summary>
    ///  常量 grnpsBefore = 2
    /// </summary>
    grnpsBefore = 2,

    /// <summary>
    ///  常量 grnpsAfter = 3
    /// </summary>
    grnpsAfter = 3,

    /// <summary>
    ///  常量 grnpsBeforeAfter = 4
    /// </summary>
    grnpsBeforeAfter = 4,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGROCGroupHeaderVAlign
  /// </summary>
  public enum tagGROCGroupHeaderVAlign : int {

    /// <summary>
    ///  常量 grbaTop = 1
    /// </summary>
    grbaTop = 1,

    /// <summary>
    ///  常量 grbaBottom = 2
    /// </summary>
    grbaBottom = 2,

    /// <summary>
    ///  常量 grbaMiddle = 3
    /// </summary>
    grbaMiddle = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPageColumnDirection
  /// </summary>
  public enum tagGRPageColumnDirection : int {

    /// <summary>
    ///  常量 grpcdDownAcross = 1
    /// </summary>
    grpcdDownAcross = 1,

    /// <summary>
    ///  常量 grpcdAcrossDown = 2
    /// </summary>
    grpcdAcrossDown = 2,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPaperOrientation
  /// </summary>
  public enum tagGRPaperOrientation : int {

    /// <summary>
    ///  常量 grpoPortrait = 1
    /// </summary>
    grpoPortrait = 1,

    /// <summary>
    ///  常量 grpoLandscape = 2
    /// </summary>
    grpoLandscape = 2,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPaperSourceKind
  /// </summary>
  public enum tagGRPaperSourceKind : int {

    /// <summary>
    ///  常量 grpskAutomaticFeed = 7
    /// </summary>
    grpskAutomaticFeed = 7,

    /// <summary>
    ///  常量 grpskCassette = 14
    /// </summary>
    grpskCassette = 14,

    /// <summary>
    ///  常量 grpskCustom = 256
    /// </summary>
    grpskCustom = 256,

    /// <summary>
    ///  常量 grpskEnvelope = 5
    /// </summary>
    grpskEnvelope = 5,

    /// <summary>
    ///  常量 grpskFormSource = 15
    /// </summary>
    grpskFormSource = 15,

    /// <summary>
    ///  常量 grpskLargeCapacity = 11
    /// </summary>
    grpskLargeCapacity = 11,

    /// <summary>
    ///  常量 grpskLargeFormat = 10
    /// </summary>
    grpskLargeFormat = 10,

    /// <summary>
    ///  常量 grpskLower = 2
    /// </summary>
    grpskLower = 2,

    /// <summary>
    ///  常量 grpskManual = 4
    /// </summary>
    grpskManual = 4,

    /// <summary>
    ///  常量 grpskManualFeed = 6
    /// </summary>
    grpskManualFeed = 6,

    /// <summary>
    ///  常量 grpskMiddle = 3
    /// </summary>
    grpskMiddle = 3,

    /// <summary>
    ///  常量 grpskSmallFormat = 9
    /// </summary>
    grpskSmallFormat = 9,

    /// <summary>
    ///  常量 grpskTractorFeed = 8
    /// </summary>
    grpskTractorFeed = 8,

    /// <summary>
    ///  常量 grpskUpper = 1
    /// </summary>
    grpskUpper = 1,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRParameterDataType
  /// </summary>
  public enum tagGRParameterDataType : int {

    /// <summary>
    ///  常量 grptString = 1
    /// </summary>
    grptString = 1,

    /// <summary>
    ///  常量 grptInteger = 3
    /// </summary>
    grptInteger = 3,

    /// <summary>
    ///  常量 grptFloat = 5
    /// </summary>
    grptFloat = 5,

    /// <summary>
    ///  常量 grptBoolean = 7
    /// </summary>
    grptBoolean = 7,

    /// <summary>
    ///  常量 grptDateTime = 8
    /// </summary>
    grptDateTime = 8,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPenStyle
  /// </summary>
  public enum tagGRPenStyle : int {

    /// <summary>
    ///  常量 grpsSolid = 0
    /// </summary>
    grpsSolid = 0,

    /// <summary>
    ///  常量 grpsDash = 1
    /// </summary>
    grpsDash = 1,

    /// <summary>
    ///  常量 grpsDot = 2
    /// </summary>
    grpsDot = 2,

    /// <summary>
    ///  常量 grpsDashDot = 3
    /// </summary>
    grpsDashDot = 3,

    /// <summary>
    ///  常量 grpsDashDotDot = 4
    /// </summary>
    grpsDashDotDot = 4,

    /// <summary>
    ///  常量 grpsClear = 5
    /// </summary>
    grpsClear = 5,

    /// <summary>
    ///  常量 grpsInsideFrame = 6
    /// </summary>
    grpsInsideFrame = 6,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPictureAlignment
  /// </summary>
  public enum tagGRPictureAlignment : int {

    /// <summary>
    ///  常量 grpaTopLeft = 1
    /// </summary>
    grpaTopLeft = 1,

    /// <summary>
    ///  常量 grpaTopRight = 2
    /// </summary>
    grpaTopRight = 2,

    /// <summary>
    ///  常量 grpaCenter = 3
    /// </summary>
    grpaCenter = 3,

    /// <summary>
    ///  常量 grpaBottomLeft = 4
    /// </summary>
    grpaBottomLeft = 4,

    /// <summary>
    ///  常量 grpaBottomRight = 5
    /// </summary>
    grpaBottomRight = 5,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPictureSizeMode
  /// </summary>
  public enum tagGRPictureSizeMode : int {

    /// <summary>
    ///  常量 grpsmClip = 1
    /// </summary>
    grpsmClip = 1,

    /// <summary>
    ///  常量 grpsmStretch = 2
    /// </summary>
    grpsmStretch = 2,

    /// <summary>
    ///  常量 grpsmZoom = 3
    /// </summary>
    grpsmZoom = 3,

    /// <summary>
    ///  常量 grpsmEnsureFullView = 4
    /// </summary>
    grpsmEnsureFullView = 4,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPrintGenerateStyle
  /// </summary>
  public enum tagGRPrintGenerateStyle : int {

    /// <summary>
    ///  常量 grpgsOnlyForm = 1
    /// </summary>
    grpgsOnlyForm = 1,

    /// <summary>
    ///  常量 grpgsOnlyContent = 2
    /// </summary>
    grpgsOnlyContent = 2,

    /// <summary>
    ///  常量 grpgsAll = 3
    /// </summary>
    grpgsAll = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPrintPageType
  /// </summary>
  public enum tagGRPrintPageType : int {

    /// <summary>
    ///  常量 grpptAllSelectionPages = 1
    /// </summary>
    grpptAllSelectionPages = 1,

    /// <summary>
    ///  常量 grpptOddSelectionPages = 2
    /// </summary>
    grpptOddSelectionPages = 2,

    /// <summary>
    ///  常量 grpptEvenSelectionPages = 3
    /// </summary>
    grpptEvenSelectionPages = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPrintRangeType
  /// </summary>
  public enum tagGRPrintRangeType : int {

    /// <summary>
    ///  常量 grprtAllPages = 1
    /// </summary>
    grprtAllPages = 1,

    /// <summary>
    ///  常量 grprtCurrentPage = 2
    /// </summary>
    grprtCurrentPage = 2,

    /// <summary>
    ///  常量 grprtSelectionPages = 3
    /// </summary>
    grprtSelectionPages = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPrintType
  /// </summary>
  public enum tagGRPrintType : int {

    /// <summary>
    ///  常量 grptForm = 1
    /// </summary>
    grptForm = 1,

    /// <summary>
    ///  常量 grptContent = 2
    /// </summary>
    grptContent = 2,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRPrintViewMode
  /// </summary>
  public enum tagGRPrintViewMode : int {

    /// <summary>
    ///  常量 grpvmSinglePage = 1
    /// </summary>
    grpvmSinglePage = 1,

    /// <summary>
    ///  常量 grpvmMultiPage = 2
    /// </summary>
    grpvmMultiPage = 2,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRRepeatStyle
  /// </summary>
  public enum tagGRRepeatStyle : int {

    /// <summary>
    ///  常量 grrsNone = 1
    /// </summary>
    grrsNone = 1,

    /// <summary>
    ///  常量 grrsOnPage = 2
    /// </summary>
    grrsOnPage = 2,

    /// <summary>
    ///  常量 grrsOnPageColumn = 3
    /// </summary>
    grrsOnPageColumn = 3,

    /// <summary>
    ///  常量 grrsOnGroupHeader = 4
    /// </summary>
    grrsOnGroupHeader = 4,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRReportDisplayMode
  /// </summary>
  public enum tagGRReportDisplayMode : int {

    /// <summary>
    ///  常量 grrdmScreenView = 1
    /// </summary>
    grrdmScreenView = 1,

    /// <summary>
    ///  常量 grrdmPrintGenerate = 2
    /// </summary>
    grrdmPrintGenerate = 2,

    /// <summary>
    ///  常量 grrdmIdle = 3
    /// </summary>
    grrdmIdle = 3,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRSectionType
  /// </summary>
  public enum tagGRSectionType : int {

    /// <summary>
    ///  常量 grstPageHeader = 1
    /// </summary>
    grstPageHeader = 1,

    /// <summary>
    ///  常量 grstReportHeader = 2
    /// </summary>
    grstReportHeader = 2,

    /// <summary>
    ///  常量 grstReportFooter = 4
    /// </summary>
    grstReportFooter = 4,

    /// <summary>
    ///  常量 grstPageFooter = 5
    /// </summary>
    grstPageFooter = 5,

    /// <summary>
    ///  常量 grstColumnTitle = 6
    /// </summary>
    grstColumnTitle = 6,

    /// <summary>
    ///  常量 grstColumnContent = 7
    /// </summary>
    grstColumnContent = 7,

    /// <summary>
    ///  常量 grstGroupHeader = 8
    /// </summary>
    grstGroupHeader = 8,

    /// <summary>
    ///  常量 grstGroupFooter = 9
    /// </summary>
    grstGroupFooter = 9,
  }

  /// <summary>
  ///  枚举 zenroTro.tagGRShapeBoxType
  /// </summary>
  public enum tagGRShapeBoxType : int {

    /// <summary>
    ///  常量 grsbtCircle = 1
    /// </summary>
    grsbtCircle = 1,

    /// <summary>
    ///  常量 grsbtEllipse = 2
    /// </summary>
    grsbtEllipse = 2,

    /// <summary>
    ///  常量 grsbtRectangle = 3
    /// </summary>
    grsbtRectangle = 3,

    /// <summary>
    ///  常量 grsbtRoundRect = 4
    /// </summary>
    grsbtRoundRect = 4,

    /// <summary>
    ///  常量 grsbtRoundSquare = 5
    /// </summary>
    grsbtRoundSquare = 5,

    /// <summary>
    ///  常量 grsbtSquare = 6
    /// </summary>
    grsbtSquare = 6,

    /// <summary>
    ///  常量 grsbtLine = 7
    /// </summary>
    grsbtLine = 7,
  }
}
