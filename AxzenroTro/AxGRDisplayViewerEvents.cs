/*
 * Turns callbacks from the viewer's COM event interface into .NET-style events on its owning
 * AxGRDisplayViewer. The multicaster implements zenroTro._IGRDisplayViewerEvents, and each
 * callback packs its arguments into a new instance of the matching _IGRDisplayViewerEvents_*Event
 * class. It then calls the parent's matching Raise method with the parent as the sender. Callbacks
 * without parameters pass a fresh System.EventArgs instead. The only shared state is the parent
 * reference, which is fixed when the multicaster is built.
 */
using System;
using System.Runtime.InteropServices;

using zenroTro;
namespace AxzenroTro
{
	/// <summary>
	/// Holds the shift state and key code of one key-down callback exactly as received; nothing is
	/// converted or checked on the way through.
	/// </summary>
	public class _IGRDisplayViewerEvents_KeyDownEvent
	{
		
		public zenroTro.GRShiftStates shift;
		
		/// <summary>
		/// A 16-bit signed code, so values outside -32768 to 32767 cannot be carried here.
		/// </summary>
		public short key;
		
		public _IGRDisplayViewerEvents_KeyDownEvent(zenroTro.GRShiftStates shift, short key)
		{
			this.shift = shift;
			this.key = key;
		}
	}
	
	/// <summary>
	/// Unlike KeyDown and KeyUp, the key arrives as a signed 8-bit value. A character code above
	/// 127 reads as negative: for example, 233 arrives as 233 - 256 = -23. Cast it to byte to get
	/// back the 0 to 255 range.
	/// </summary>
	public class _IGRDisplayViewerEvents_KeyPressEvent
	{
		
		/// <summary>
		/// Public and writable, like every field in these argument classes; each callback builds a
		/// new object, so a change made here does not carry into the next event.
		/// </summary>
		public sbyte key;
		
		public _IGRDisplayViewerEvents_KeyPressEvent(sbyte key)
		{
			this.key = key;
		}
	}
	
	public class _IGRDisplayViewerEvents_KeyUpEvent
	{
		
		public zenroTro.GRShiftStates shift;
		
		public short key;
		
		public _IGRDisplayViewerEvents_KeyUpEvent(zenroTro.GRShiftStates shift, short key)
		{
			this.shift = shift;
			this.key = key;
		}
	}
	
	/// <summary>
	/// MouseDown and MouseUp carry the same four values; MouseMove drops the button field.
	/// </summary>
	public class _IGRDisplayViewerEvents_MouseDownEvent
	{
		
		public zenroTro.GRMouseButton button;
		
		public zenroTro.GRShiftStates shift;
		
		/// <summary>
		/// Coordinates are shorts taken straight from the callback, with no scaling or clamping
		/// applied here.
		/// </summary>
		public short xPos;
		
		public short yPos;
		
		public _IGRDisplayViewerEvents_MouseDownEvent(zenroTro.GRMouseButton button, zenroTro.GRShiftStates shift, short xPos, short yPos)
		{
			this.button = button;
			this.shift = shift;
			this.xPos = xPos;
			this.yPos = yPos;
		}
	}
	
	public class _IGRDisplayViewerEvents_MouseUpEvent
	{
		
		public zenroTro.GRMouseButton button;
		
		public zenroTro.GRShiftStates shift;
		
		public short xPos;
		
		public short yPos;
		
		public _IGRDisplayViewerEvents_MouseUpEvent(zenroTro.GRMouseButton button, zenroTro.GRShiftStates shift, short xPos, short yPos)
		{
			this.button = button;
			this.shift = shift;
			this.xPos = xPos;
			this.yPos = yPos;
		}
	}
	
	/// <summary>
	/// Reports only shift state and position, because the move callback supplies no button.
	/// </summary>
	public class _IGRDisplayViewerEvents_MouseMoveEvent
	{
		
		public zenroTro.GRShiftStates shift;
		
		public short xPos;
		
		public short yPos;
		
		public _IGRDisplayViewerEvents_MouseMoveEvent(zenroTro.GRShiftStates shift, short xPos, short yPos)
		{
			this.shift = shift;
			this.xPos = xPos;
			this.yPos = yPos;
		}
	}
	
	/// <summary>
	/// Keeps the IGRControl reference passed to the callback without a null check.
	/// </summary>
	public class _IGRDisplayViewerEvents_ControlClickEvent
	{
		
		public zenroTro.IGRControl pSender;
		
		public _IGRDisplayViewerEvents_ControlClickEvent(zenroTro.IGRControl pSender)
		{
			this.pSender = pSender;
		}
	}
	
	public class _IGRDisplayViewerEvents_ControlDblClickEvent
	{
		
		public zenroTro.IGRControl pSender;
		
		public _IGRDisplayViewerEvents_ControlDblClickEvent(zenroTro.IGRControl pSender)
		{
			this.pSender = pSender;
		}
	}
	
	/// <summary>
	/// The section events follow the same one-field pattern as the control events, with an
	/// IGRSection as the sender.
	/// </summary>
	public class _IGRDisplayViewerEvents_SectionClickEvent
	{
		
		public zenroTro.IGRSection pSender;
		
		public _IGRDisplayViewerEvents_SectionClickEvent(zenroTro.IGRSection pSender)
		{
			this.pSender = pSender;
		}
	}
	
	public class _IGRDisplayViewerEvents_SectionDblClickEvent
	{
		
		public zenroTro.IGRSection pSender;
		
		public _IGRDisplayViewerEvents_SectionDblClickEvent(zenroTro.IGRSection pSender)
		{
			this.pSender = pSender;
		}
	}
	
	/// <summary>
	/// Content-cell and title-cell events differ only in the cell interface they carry.
	/// </summary>
	public class _IGRDisplayViewerEvents_ContentCellClickEvent
	{
		
		public zenroTro.IGRColumnContentCell pSender;
		
		public _IGRDisplayViewerEvents_ContentCellClickEvent(zenroTro.IGRColumnContentCell pSender)
		{
			this.pSender = pSender;
		}
	}
	
	public class _IGRDisplayViewerEvents_ContentCellDblClickEvent
	{
		
		public zenroTro.IGRColumnContentCell pSender;
		
		public _IGRDisplayViewerEvents_ContentCellDblClickEvent(zenroTro.IGRColumnContentCell pSender)
		{
			this.pSender = pSender;
		}
	}
	
	public class _IGRDisplayViewerEvents_TitleCellClickEvent
	{
		
		public zenroTro.IGRColumnTitleCell pSender;
		
		public _IGRDisplayViewerEvents_TitleCellClickEvent(zenroTro.IGRColumnTitleCell pSender)
		{
			this.pSender = pSender;
		}
	}
	
	public class _IGRDisplayViewerEvents_TitleCellDblClickEvent
	{
		
		public zenroTro.IGRColumnTitleCell pSender;
		
		public _IGRDisplayViewerEvents_TitleCellDblClickEvent(zenroTro.IGRColumnTitleCell pSender)
		{
			this.pSender = pSender;
		}
	}
	
	/// <summary>
	/// The series and group indexes are passed through unchanged, with no bounds check against the
	/// chart. The legend and double-click variants below have the same three fields.
	/// </summary>
	public class _IGRDisplayViewerEvents_ChartClickSeriesEvent
	{
		
		public zenroTro.IGRChart pSender;
		
		public short seriesIndex;
		
		public short groupIndex;
		
		public _IGRDisplayViewerEvents_ChartClickSeriesEvent(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			this.pSender = pSender;
			this.seriesIndex = seriesIndex;
			this.groupIndex = groupIndex;
		}
	}
	
	public class _IGRDisplayViewerEvents_ChartDblClickSeriesEvent
	{
		
		public zenroTro.IGRChart pSender;
		
		public short seriesIndex;
		
		public short groupIndex;
		
		public _IGRDisplayViewerEvents_ChartDblClickSeriesEvent(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			this.pSender = pSender;
			this.seriesIndex = seriesIndex;
			this.groupIndex = groupIndex;
		}
	}
	
	public class _IGRDisplayViewerEvents_ChartClickLegendEvent
	{
		
		public zenroTro.IGRChart pSender;
		
		public short seriesIndex;
		
		public short groupIndex;
		
		public _IGRDisplayViewerEvents_ChartClickLegendEvent(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			this.pSender = pSender;
			this.seriesIndex = seriesIndex;
			this.groupIndex = groupIndex;
		}
	}
	
	public class _IGRDisplayViewerEvents_ChartDblClickLegendEvent
	{
		
		public zenroTro.IGRChart pSender;
		
		public short seriesIndex;
		
		public short groupIndex;
		
		public _IGRDisplayViewerEvents_ChartDblClickLegendEvent(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			this.pSender = pSender;
			this.seriesIndex = seriesIndex;
			this.groupIndex = groupIndex;
		}
	}
	
	/// <summary>
	/// Holds only the previous column and row; the new selection is not part of the event data.
	/// </summary>
	public class _IGRDisplayViewerEvents_SelectionCellChangeEvent
	{
		
		public int oldCol;
		
		public int oldRow;
		
		public _IGRDisplayViewerEvents_SelectionCellChangeEvent(int oldCol, int oldRow)
		{
			this.oldCol = oldCol;
			this.oldRow = oldRow;
		}
	}
	
	/// <summary>
	/// With ClassInterfaceType.None, COM sees this object only through the event interface it
	/// implements, not through a generated class interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxGRDisplayViewerEventMulticaster : zenroTro._IGRDisplayViewerEvents
	{
		
		/// <summary>
		/// Every callback dereferences this field. A null parent is therefore not caught at
		/// construction and throws NullReferenceException on the first event.
		/// </summary>
		private AxGRDisplayViewer parent;
		
		public AxGRDisplayViewerEventMulticaster(AxGRDisplayViewer parent)
		{
			this.parent = parent;
		}
		
		/// <summary>
		/// Parameterless callbacks allocate a new System.EventArgs each time rather than reusing a
		/// shared instance.
		/// </summary>
		public virtual void Click()
		{
			parent.RaiseOnClickEvent(parent, new System.EventArgs());
		}
		
		public virtual void DblClick()
		{
			parent.RaiseOnDblClick(parent, new System.EventArgs());
		}
		
		/// <summary>
		/// The methods are virtual, so a subclass can override one to inspect or change the
		/// arguments before calling the base method, or to suppress forwarding.
		/// </summary>
		public virtual void KeyDown(zenroTro.GRShiftStates shift, short key)
		{
			parent.RaiseOnKeyDownEvent(parent, new _IGRDisplayViewerEvents_KeyDownEvent(shift, key));
		}
		
		/// <summary>
		/// Passes the signed byte through unchanged, so the sign handling described on the argument
		/// class falls to the handler.
		/// </summary>
		public virtual void KeyPress(sbyte key)
		{
			parent.RaiseOnKeyPressEvent(parent, new _IGRDisplayViewerEvents_KeyPressEvent(key));
		}
		
		public virtual void KeyUp(zenroTro.GRShiftStates shift, short key)
		{
			parent.RaiseOnKeyUpEvent(parent, new _IGRDisplayViewerEvents_KeyUpEvent(shift, key));
		}
		
		/// <summary>
		/// Button, shift and position are forwarded in the same order the interface declares them.
		/// </summary>
		public virtual void MouseDown(zenroTro.GRMouseButton button, zenroTro.GRShiftStates shift, short xPos, short yPos)
		{
			parent.RaiseOnMouseDownEvent(parent, new _IGRDisplayViewerEvents_MouseDownEvent(button, shift, xPos, yPos));
		}
		
		public virtual void MouseUp(zenroTro.GRMouseButton button, zenroTro.GRShiftStates shift, short xPos, short yPos)
		{
			parent.RaiseOnMouseUpEvent(parent, new _IGRDisplayViewerEvents_MouseUpEvent(button, shift, xPos, yPos));
		}
		
		public virtual void MouseMove(zenroTro.GRShiftStates shift, short xPos, short yPos)
		{
			parent.RaiseOnMouseMoveEvent(parent, new _IGRDisplayViewerEvents_MouseMoveEvent(shift, xPos, yPos));
		}
		
		/// <summary>
		/// The sender object from COM goes into the argument object, while the sender argument of
		/// the Raise call is the parent. Handlers therefore need the event data to learn which
		/// control was clicked.
		/// </summary>
		public virtual void ControlClick(zenroTro.IGRControl pSender)
		{
			parent.RaiseOnControlClick(parent, new _IGRDisplayViewerEvents_ControlClickEvent(pSender));
		}
		
		public virtual void ControlDblClick(zenroTro.IGRControl pSender)
		{
			parent.RaiseOnControlDblClick(parent, new _IGRDisplayViewerEvents_ControlDblClickEvent(pSender));
		}
		
		public virtual void SectionClick(zenroTro.IGRSection pSender)
		{
			parent.RaiseOnSectionClick(parent, new _IGRDisplayViewerEvents_SectionClickEvent(pSender));
		}
		
		public virtual void SectionDblClick(zenroTro.IGRSection pSender)
		{
			parent.RaiseOnSectionDblClick(parent, new _IGRDisplayViewerEvents_SectionDblClickEvent(pSender));
		}
		
		public virtual void ContentCellClick(zenroTro.IGRColumnContentCell pSender)
		{
			parent.RaiseOnContentCellClick(parent, new _IGRDisplayViewerEvents_ContentCellClickEvent(pSender));
		}
		
		public virtual void ContentCellDblClick(zenroTro.IGRColumnContentCell pSender)
		{
			parent.RaiseOnContentCellDblClick(parent, new _IGRDisplayViewerEvents_ContentCellDblClickEvent(pSender));
		}
		
		public virtual void TitleCellClick(zenroTro.IGRColumnTitleCell pSender)
		{
			parent.RaiseOnTitleCellClick(parent, new _IGRDisplayViewerEvents_TitleCellClickEvent(pSender));
		}
		
		public virtual void TitleCellDblClick(zenroTro.IGRColumnTitleCell pSender)
		{
			parent.RaiseOnTitleCellDblClick(parent, new _IGRDisplayViewerEvents_TitleCellDblClickEvent(pSender));
		}
		
		/// <summary>
		/// The chart reference and both indexes travel together, so a handler can tell which chart
		/// the indexes refer to.
		/// </summary>
		public virtual void ChartClickSeries(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			parent.RaiseOnChartClickSeries(parent, new _IGRDisplayViewerEvents_ChartClickSeriesEvent(pSender, seriesIndex, groupIndex));
		}
		
		public virtual void ChartDblClickSeries(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			parent.RaiseOnChartDblClickSeries(parent, new _IGRDisplayViewerEvents_ChartDblClickSeriesEvent(pSender, seriesIndex, groupIndex));
		}
		
		public virtual void ChartClickLegend(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			parent.RaiseOnChartClickLegend(parent, new _IGRDisplayViewerEvents_ChartClickLegendEvent(pSender, seriesIndex, groupIndex));
		}
		
		public virtual void ChartDblClickLegend(zenroTro.IGRChart pSender, short seriesIndex, short groupIndex)
		{
			parent.RaiseOnChartDblClickLegend(parent, new _IGRDisplayViewerEvents_ChartDblClickLegendEvent(pSender, seriesIndex, groupIndex));
		}
		
		/// <summary>
		/// The layout-change callback has no parameters, so it forwards an empty System.EventArgs.
		/// </summary>
		public virtual void ColumnLayoutChange()
		{
			parent.RaiseOnColumnLayoutChange(parent, new System.EventArgs());
		}
		
		/// <summary>
		/// Forwards the old column and row as ints, unlike the short fields used by the mouse and
		/// chart events.
		/// </summary>
		public virtual void SelectionCellChange(int oldCol, int oldRow)
		{
			parent.RaiseOnSelectionCellChange(parent, new _IGRDisplayViewerEvents_SelectionCellChangeEvent(oldCol, oldRow));
		}
	}
}
