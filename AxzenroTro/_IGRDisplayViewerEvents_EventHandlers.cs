/*
 * Declares one delegate type for each AxGRDisplayViewer event that carries data, each pairing the
 * sender with its own holder class. AxGRDisplayViewerEventMulticaster fills the holder from the
 * COM call and passes the viewer as sender. Handlers attach with += to the viewer's event of the
 * matching name.
 */
namespace AxzenroTro
{
	/// <summary>
	/// Handlers of AxGRDisplayViewer's events that carry data: the sender is the viewer and the
	/// argument is the event's holder class from AxGRDisplayViewerEvents.cs. Click, DblClick and
	/// ColumnLayoutChange carry none and use System.EventHandler.
	/// </summary>
	public delegate void _IGRDisplayViewerEvents_KeyDownEventHandler(object sender, _IGRDisplayViewerEvents_KeyDownEvent e);
	
	public delegate void _IGRDisplayViewerEvents_KeyPressEventHandler(object sender, _IGRDisplayViewerEvents_KeyPressEvent e);
	
	public delegate void _IGRDisplayViewerEvents_KeyUpEventHandler(object sender, _IGRDisplayViewerEvents_KeyUpEvent e);
	
	/// <summary>
	/// The same e object goes to every handler attached to the event in turn, and its position
	/// fields are writable, so a handler that changes e.xPos changes what the handlers after it
	/// read.
	/// </summary>
	public delegate void _IGRDisplayViewerEvents_MouseDownEventHandler(object sender, _IGRDisplayViewerEvents_MouseDownEvent e);
	
	public delegate void _IGRDisplayViewerEvents_MouseUpEventHandler(object sender, _IGRDisplayViewerEvents_MouseUpEvent e);
	
	public delegate void _IGRDisplayViewerEvents_MouseMoveEventHandler(object sender, _IGRDisplayViewerEvents_MouseMoveEvent e);
	
	/// <summary>
	/// The tests attach a handler of this type with += and detach it with -=; after that the
	/// viewer's ControlClick reaches no handler.
	/// </summary>
	public delegate void _IGRDisplayViewerEvents_ControlClickEventHandler(object sender, _IGRDisplayViewerEvents_ControlClickEvent e);
	
	public delegate void _IGRDisplayViewerEvents_ControlDblClickEventHandler(object sender, _IGRDisplayViewerEvents_ControlDblClickEvent e);
	
	public delegate void _IGRDisplayViewerEvents_SectionClickEventHandler(object sender, _IGRDisplayViewerEvents_SectionClickEvent e);
	
	public delegate void _IGRDisplayViewerEvents_SectionDblClickEventHandler(object sender, _IGRDisplayViewerEvents_SectionDblClickEvent e);
	
	public delegate void _IGRDisplayViewerEvents_ContentCellClickEventHandler(object sender, _IGRDisplayViewerEvents_ContentCellClickEvent e);
	
	public delegate void _IGRDisplayViewerEvents_ContentCellDblClickEventHandler(object sender, _IGRDisplayViewerEvents_ContentCellDblClickEvent e);
	
	public delegate void _IGRDisplayViewerEvents_TitleCellClickEventHandler(object sender, _IGRDisplayViewerEvents_TitleCellClickEvent e);
	
	public delegate void _IGRDisplayViewerEvents_TitleCellDblClickEventHandler(object sender, _IGRDisplayViewerEvents_TitleCellDblClickEvent e);
	
	/// <summary>
	/// The holder types are unrelated to one another, so a method written for one holder cannot
	/// bind to another delegate here; a method taking (object, object) binds to any of these types,
	/// which is how the tests attach one recorder to every event.
	/// </summary>
	public delegate void _IGRDisplayViewerEvents_ChartClickSeriesEventHandler(object sender, _IGRDisplayViewerEvents_ChartClickSeriesEvent e);
	
	public delegate void _IGRDisplayViewerEvents_ChartDblClickSeriesEventHandler(object sender, _IGRDisplayViewerEvents_ChartDblClickSeriesEvent e);
	
	public delegate void _IGRDisplayViewerEvents_ChartClickLegendEventHandler(object sender, _IGRDisplayViewerEvents_ChartClickLegendEvent e);
	
	public delegate void _IGRDisplayViewerEvents_ChartDblClickLegendEventHandler(object sender, _IGRDisplayViewerEvents_ChartDblClickLegendEvent e);
	
	public delegate void _IGRDisplayViewerEvents_SelectionCellChangeEventHandler(object sender, _IGRDisplayViewerEvents_SelectionCellChangeEvent e);
}
