/*
 * Receives notifications through the _IGRDisplayViewerEvents interface and passes each one to a
 * matching delegate field. Each interface method checks its own field and, when a delegate is
 * assigned, calls it with the arguments it received, unchanged. When the field is null, the
 * notification is dropped with no effect and no error. The fields are public, so code holding an
 * instance attaches handlers by assigning them directly. Apart from the delegates, the only state
 * is the integer m_dwCookie, which the constructor sets to zero.
 */
namespace zenroTro
{
    /// <summary>
    /// With ClassInterfaceType.None, COM gets no generated class interface for this type, so COM
    /// clients reach it only through the interfaces it implements, here the event interface.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _IGRDisplayViewerEvents_SinkHelper : zenroTro._IGRDisplayViewerEvents
    {
        /// <summary>
        /// Each field pairs by name with one event method below. A field may hold a multicast
        /// delegate: its targets run in order, and an exception from one target skips the rest and
        /// propagates out of the event method.
        /// </summary>
        public zenroTro._IGRDisplayViewerEvents_ClickEventHandler m_ClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_DblClickEventHandler m_DblClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_KeyDownEventHandler m_KeyDownDelegate;
        public zenroTro._IGRDisplayViewerEvents_KeyPressEventHandler m_KeyPressDelegate;
        public zenroTro._IGRDisplayViewerEvents_KeyUpEventHandler m_KeyUpDelegate;
        public zenroTro._IGRDisplayViewerEvents_MouseDownEventHandler m_MouseDownDelegate;
        public zenroTro._IGRDisplayViewerEvents_MouseUpEventHandler m_MouseUpDelegate;
        public zenroTro._IGRDisplayViewerEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public zenroTro._IGRDisplayViewerEvents_ControlClickEventHandler m_ControlClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_ControlDblClickEventHandler m_ControlDblClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_SectionClickEventHandler m_SectionClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_SectionDblClickEventHandler m_SectionDblClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_ContentCellClickEventHandler m_ContentCellClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_ContentCellDblClickEventHandler m_ContentCellDblClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_TitleCellClickEventHandler m_TitleCellClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_TitleCellDblClickEventHandler m_TitleCellDblClickDelegate;
        public zenroTro._IGRDisplayViewerEvents_ChartClickSeriesEventHandler m_ChartClickSeriesDelegate;
        public zenroTro._IGRDisplayViewerEvents_ChartDblClickSeriesEventHandler m_ChartDblClickSeriesDelegate;
        public zenroTro._IGRDisplayViewerEvents_ChartClickLegendEventHandler m_ChartClickLegendDelegate;
        public zenroTro._IGRDisplayViewerEvents_ChartDblClickLegendEventHandler m_ChartDblClickLegendDelegate;
        public zenroTro._IGRDisplayViewerEvents_ColumnLayoutChangeEventHandler m_ColumnLayoutChangeDelegate;
        public zenroTro._IGRDisplayViewerEvents_SelectionCellChangeEventHandler m_SelectionCellChangeDelegate;
        
        /// <summary>
        /// The constructor sets this to zero, and no method in this class reads or writes it
        /// afterwards.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Takes no arguments, so the handler learns only that a click happened, not where it
        /// happened.
        /// </summary>
        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }
        
        public void DblClick()
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate();
            }
        }
        
        /// <summary>
        /// The shift state and key code are forwarded as received. The key code is a short, so
        /// values outside -32768 to 32767 cannot be carried.
        /// </summary>
        public void KeyDown(zenroTro.GRShiftStates shift, short keyCode)
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(shift, keyCode);
            }
        }
        
        /// <summary>
        /// The key is passed as a signed byte, so a character value above 127 arrives negative. For
        /// example, 200 arrives as -56, because 200 - 256 = -56.
        /// </summary>
        public void KeyPress(sbyte keyAscii)
        {
            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate(keyAscii);
            }
        }
        
        public void KeyUp(zenroTro.GRShiftStates shift, short keyCode)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(shift, keyCode);
            }
        }
        
        /// <summary>
        /// The x and y coordinates are shorts, limited to -32768 through 32767, and are forwarded
        /// without any conversion of units.
        /// </summary>
        public void MouseDown(zenroTro.GRMouseButton button, zenroTro.GRShiftStates shift, short x, short y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(button, shift, x, y);
            }
        }
        
        public void MouseUp(zenroTro.GRMouseButton button, zenroTro.GRShiftStates shift, short x, short y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(button, shift, x, y);
            }
        }
        
        /// <summary>
        /// Unlike MouseDown and MouseUp, this event carries no button argument, only the shift
        /// state and the position.
        /// </summary>
        public void MouseMove(zenroTro.GRShiftStates shift, short x, short y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(shift, x, y);
            }
        }
        
        /// <summary>
        /// Only the delegate is checked for null, not the control argument, so the handler receives
        /// whatever reference was passed in.
        /// </summary>
        public void ControlClick(zenroTro.IGRControl control)
        {
            if (this.m_ControlClickDelegate != null)
            {
                this.m_ControlClickDelegate(control);
            }
        }
        
        public void ControlDblClick(zenroTro.IGRControl control)
        {
            if (this.m_ControlDblClickDelegate != null)
            {
                this.m_ControlDblClickDelegate(control);
            }
        }
        
        /// <summary>
        /// Follows the same pattern as the control events, but passes a section object instead of a
        /// control.
        /// </summary>
        public void SectionClick(zenroTro.IGRSection section)
        {
            if (this.m_SectionClickDelegate != null)
            {
                this.m_SectionClickDelegate(section);
            }
        }
        
        public void SectionDblClick(zenroTro.IGRSection section)
        {
            if (this.m_SectionDblClickDelegate != null)
            {
                this.m_SectionDblClickDelegate(section);
            }
        }
        
        /// <summary>
        /// Content cells and title cells use separate interface types, so each pair of events has
        /// its own delegate type.
        /// </summary>
        public void ContentCellClick(zenroTro.IGRColumnContentCell cell)
        {
            if (this.m_ContentCellClickDelegate != null)
            {
                this.m_ContentCellClickDelegate(cell);
            }
        }
        
        public void ContentCellDblClick(zenroTro.IGRColumnContentCell cell)
        {
            if (this.m_ContentCellDblClickDelegate != null)
            {
                this.m_ContentCellDblClickDelegate(cell);
            }
        }
        
        public void TitleCellClick(zenroTro.IGRColumnTitleCell cell)
        {
            if (this.m_TitleCellClickDelegate != null)
            {
                this.m_TitleCellClickDelegate(cell);
            }
        }
        
        public void TitleCellDblClick(zenroTro.IGRColumnTitleCell cell)
        {
            if (this.m_TitleCellDblClickDelegate != null)
            {
                this.m_TitleCellDblClickDelegate(cell);
            }
        }
        
        /// <summary>
        /// The four chart events share this signature: the chart plus two short indices, forwarded
        /// as received with no range check.
        /// </summary>
        public void ChartClickSeries(zenroTro.IGRChart chart, short seriesIndex, short valueIndex)
        {
            if (this.m_ChartClickSeriesDelegate != null)
            {
                this.m_ChartClickSeriesDelegate(chart, seriesIndex, valueIndex);
            }
        }
        
        public void ChartDblClickSeries(zenroTro.IGRChart chart, short seriesIndex, short valueIndex)
        {
            if (this.m_ChartDblClickSeriesDelegate != null)
            {
                this.m_ChartDblClickSeriesDelegate(chart, seriesIndex, valueIndex);
            }
        }
        
        /// <summary>
        /// The legend events use the same index pair as the series events, but they go to separate
        /// delegate fields.
        /// </summary>
        public void ChartClickLegend(zenroTro.IGRChart chart, short seriesIndex, short valueIndex)
        {
            if (this.m_ChartClickLegendDelegate != null)
            {
                this.m_ChartClickLegendDelegate(chart, seriesIndex, valueIndex);
            }
        }
        
        public void ChartDblClickLegend(zenroTro.IGRChart chart, short seriesIndex, short valueIndex)
        {
            if (this.m_ChartDblClickLegendDelegate != null)
            {
                this.m_ChartDblClickLegendDelegate(chart, seriesIndex, valueIndex);
            }
        }
        
        /// <summary>
        /// Carries no arguments, so the handler is told only that the column layout changed.
        /// </summary>
        public void ColumnLayoutChange()
        {
            if (this.m_ColumnLayoutChangeDelegate != null)
            {
                this.m_ColumnLayoutChangeDelegate();
            }
        }
        
        /// <summary>
        /// Unlike the chart indices, which are shorts, the column and row here are int values.
        /// </summary>
        public void SelectionCellChange(int oldCol, int oldRow)
        {
            if (this.m_SelectionCellChangeDelegate != null)
            {
                // The column and row of the cell selected before the change go to the handler
                // unchanged.
                this.m_SelectionCellChangeDelegate(oldCol, oldRow);
            }
        }
        
        /// <summary>
        /// Being internal, only code in the same assembly can create a sink. Everything else can
        /// only assign delegates to an existing instance.
        /// </summary>
        internal _IGRDisplayViewerEvents_SinkHelper()
        {
            // Every field below begins empty. Until a delegate is assigned, each event method
            // takes its null branch and does nothing.
            this.m_dwCookie = 0;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_ControlClickDelegate = null;
            this.m_ControlDblClickDelegate = null;
            this.m_SectionClickDelegate = null;
            this.m_SectionDblClickDelegate = null;
            this.m_ContentCellClickDelegate = null;
            this.m_ContentCellDblClickDelegate = null;
            this.m_TitleCellClickDelegate = null;
            this.m_TitleCellDblClickDelegate = null;
            this.m_ChartClickSeriesDelegate = null;
            this.m_ChartDblClickSeriesDelegate = null;
            this.m_ChartClickLegendDelegate = null;
            this.m_ChartDblClickLegendDelegate = null;
            this.m_ColumnLayoutChangeDelegate = null;
            this.m_SelectionCellChangeDelegate = null;
        }
    }
}
