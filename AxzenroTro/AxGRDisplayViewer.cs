/*
 * Wraps an ActiveX viewer control as a Windows Forms control built on AxHost, so a form can host
 * it and reach its properties, methods and events through typed .NET members. AttachInterfaces
 * casts the COM object AxHost created to the viewer interface and stores it in ocx. Every property
 * and method forwards through ocx and throws InvalidActiveXStateException while it is null.
 * CreateSink connects an event multicaster to the control's COM event interface and keeps the
 * connection in a cookie, which DetachSink later disconnects. On the .NET side, each event's add
 * and remove accessors maintain one private delegate, and a matching internal Raise method invokes
 * it.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using System.Windows.Forms;

namespace AxzenroTro
{
        /// <summary>
        /// The CLSID in this attribute and the string passed to the base constructor name the same
        /// COM class, and AxHost creates the control from the constructor's string, so the two must
        /// change together. DefaultEvent makes ControlClick the event a designer wires up when the
        /// control is double-clicked, and DesignTimeVisible lets the control appear in a designer.
        /// </summary>
        [ClsidAttribute("{613f3ae0-d4eb-4f9f-b750-576c0970034e}")]
        [DefaultEvent("ControlClick")]
        [DesignTimeVisible(true)]
        public class AxGRDisplayViewer : AxHost
        {
            /// <summary>
            /// Null until AttachInterfaces succeeds; nothing sets it back to null afterwards.
            /// Each member tests it first and throws InvalidActiveXStateException, naming
            /// the member and the kind of access, instead of dereferencing null.
            /// </summary>
            private zenroTro.IGRDisplayViewer ocx = null;
            /// <summary>
            /// Assigned in CreateSink before the connection attempt, so it is non-null even when
            /// the connection that follows throws; it receives a reference back to this control.
            /// </summary>
            private AxGRDisplayViewerEventMulticaster eventMulticaster = null;
            /// <summary>
            /// Holds the live connection between the control's event source and the multicaster,
            /// and DetachSink disconnects through it. It stays null until a CreateSink call gets
            /// past the cookie constructor without an exception.
            /// </summary>
            private AxHost.ConnectionPointCookie cookie;

            /// <summary>
            /// Backing delegates for the events declared below, one per event; null means no
            /// subscriber, and each Raise method tests for that before invoking. The add and remove
            /// accessors combine into or take from these fields while holding a lock on this
            /// instance.
            /// </summary>
            private System.EventHandler eventClick;
            private System.EventHandler eventDblClick;
            /// <summary>
            /// The key and mouse delegates take argument types declared for the viewer's event
            /// interface rather than the WinForms KeyEventArgs or MouseEventArgs, so handlers
            /// receive the viewer's own argument objects.
            /// </summary>
            private _IGRDisplayViewerEvents_KeyDownEventHandler eventKeyDown;
            private _IGRDisplayViewerEvents_KeyPressEventHandler eventKeyPress;
            private _IGRDisplayViewerEvents_KeyUpEventHandler eventKeyUp;
            private _IGRDisplayViewerEvents_MouseDownEventHandler eventMouseDown;
            private _IGRDisplayViewerEvents_MouseUpEventHandler eventMouseUp;
            private _IGRDisplayViewerEvents_MouseMoveEventHandler eventMouseMove;
            private _IGRDisplayViewerEvents_ControlClickEventHandler eventControlClick;
            private _IGRDisplayViewerEvents_ControlDblClickEventHandler eventControlDblClick;
            private _IGRDisplayViewerEvents_SectionClickEventHandler eventSectionClick;
            private _IGRDisplayViewerEvents_SectionDblClickEventHandler eventSectionDblClick;
            private _IGRDisplayViewerEvents_ContentCellClickEventHandler eventContentCellClick;
            private _IGRDisplayViewerEvents_ContentCellDblClickEventHandler eventContentCellDblClick;
            private _IGRDisplayViewerEvents_TitleCellClickEventHandler eventTitleCellClick;
            private _IGRDisplayViewerEvents_TitleCellDblClickEventHandler eventTitleCellDblClick;
            private _IGRDisplayViewerEvents_ChartClickSeriesEventHandler eventChartClickSeries;
            private _IGRDisplayViewerEvents_ChartDblClickSeriesEventHandler eventChartDblClickSeries;
            private _IGRDisplayViewerEvents_ChartClickLegendEventHandler eventChartClickLegend;
            private _IGRDisplayViewerEvents_ChartDblClickLegendEventHandler eventChartDblClickLegend;
            /// <summary>
            /// ColumnLayoutChange, like Click and DblClick, uses plain EventHandler, so its
            /// handlers get nothing beyond sender and EventArgs.
            /// </summary>
            private System.EventHandler eventColumnLayoutChange;
            private _IGRDisplayViewerEvents_SelectionCellChangeEventHandler eventSelectionCellChange;

            /// <summary>
            /// Passes the CLSID string to AxHost, which uses it to create the ActiveX object; the
            /// body is empty because ocx and the event connection are set up later, in
            /// AttachInterfaces and CreateSink.
            /// </summary>
            public AxGRDisplayViewer() : base("613f3ae0-d4eb-4f9f-b750-576c0970034e")
            {
            }

            /// <summary>
            /// Browsable(false) hides Report from the property grid, and Hidden serialization stops
            /// the designer from writing it into generated code, so a value given here is never
            /// saved with the form. The getter and setter pass the report object through unchanged,
            /// with dispatch id 1.
            /// </summary>
            [Browsable(false)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            [DispId(1)]
            public virtual zenroTro.GridppReport Report
            {
                get
                {
                    if (ocx != null)
                        return ocx.Report;
                    else
                        throw new AxHost.InvalidActiveXStateException("Report", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.Report = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("Report", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Reads or writes the viewer's selected row number as a plain int. No range check
            /// happens in this wrapper, so any bounds that apply are enforced only by the control
            /// itself.
            /// </summary>
            [DispId(4)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual int SelRowNo
            {
                get
                {
                    if (ocx != null)
                        return ocx.SelRowNo;
                    else
                        throw new AxHost.InvalidActiveXStateException("SelRowNo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.SelRowNo = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("SelRowNo", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Column counterpart of SelRowNo, with dispatch id 5. It uses the same pass-through
            /// and likewise does no local validation.
            /// </summary>
            [DispId(5)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual int SelColumnNo
            {
                get
                {
                    if (ocx != null)
                        return ocx.SelColumnNo;
                    else
                        throw new AxHost.InvalidActiveXStateException("SelColumnNo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.SelColumnNo = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("SelColumnNo", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Vertical scroll position, forwarded as an int in both directions. Like the other
            /// hidden properties, it is left out of designer-generated code.
            /// </summary>
            [DispId(6)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual int VScrollPos
            {
                get
                {
                    if (ocx != null)
                        return ocx.VScrollPos;
                    else
                        throw new AxHost.InvalidActiveXStateException("VScrollPos", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.VScrollPos = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("VScrollPos", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Horizontal counterpart of VScrollPos, with dispatch id 7, forwarded in both
            /// directions without any change or check.
            /// </summary>
            [DispId(7)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual int HScrollPos
            {
                get
                {
                    if (ocx != null)
                        return ocx.HScrollPos;
                    else
                        throw new AxHost.InvalidActiveXStateException("HScrollPos", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.HScrollPos = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("HScrollPos", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Only a getter is declared, so RowCount is read-only from .NET; an assignment fails
            /// at compile time rather than reaching the control.
            /// </summary>
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            [DispId(8)]
            public virtual int RowCount
            {
                get
                {
                    if (ocx != null)
                        return ocx.RowCount;
                    else
                        throw new AxHost.InvalidActiveXStateException("RowCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }

            }
        
            /// <summary>
            /// Sort column number, read and written straight through to the control. The wrapper
            /// adds no sorting of its own and keeps no copy of the value.
            /// </summary>
            [DispId(9)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual int SortColumnNo
            {
                get
                {
                    if (ocx != null)
                        return ocx.SortColumnNo;
                    else
                        throw new AxHost.InvalidActiveXStateException("SortColumnNo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.SortColumnNo = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("SortColumnNo", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// DispId(-504) is the standard OLE dispatch id for the stock BorderStyle property. The
            /// type is the viewer's own enum, not the WinForms BorderStyle, so callers must use
            /// that enum's values. Bindable(true) offers it for data binding in the designer.
            /// </summary>
            [Bindable(true)]
            [DispId(-504)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual zenroTro.GRViewerBorderStyle BorderStyle
            {
                get
                {
                    if (ocx != null)
                        return ocx.BorderStyle;
                    else
                        throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.BorderStyle = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// ShowHeader and ShowFooter are bool switches forwarded as they are. Bindable(true)
            /// marks them for data binding, as on the gap and resort properties, while Hidden
            /// serialization still keeps them out of generated code.
            /// </summary>
            [DispId(50)]
            [Bindable(true)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual bool ShowHeader
            {
                get
                {
                    if (ocx != null)
                        return ocx.ShowHeader;
                    else
                        throw new AxHost.InvalidActiveXStateException("ShowHeader", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.ShowHeader = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("ShowHeader", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Footer counterpart of ShowHeader, with dispatch id 51; the value is not cached here,
            /// so each read asks the control.
            /// </summary>
            [DispId(51)]
            [Bindable(true)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual bool ShowFooter
            {
                get
                {
                    if (ocx != null)
                        return ocx.ShowFooter;
                    else
                        throw new AxHost.InvalidActiveXStateException("ShowFooter", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.ShowFooter = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("ShowFooter", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// The four gap properties are typed short, so values must fit in -32768..32767, and an
            /// int value needs an explicit cast before it can be assigned. No unit conversion
            /// happens in this wrapper.
            /// </summary>
            [Bindable(true)]
            [DispId(52)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual short LeftGap
            {
                get
                {
                    if (ocx != null)
                        return ocx.LeftGap;
                    else
                        throw new AxHost.InvalidActiveXStateException("LeftGap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.LeftGap = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("LeftGap", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Right-side gap, with dispatch id 53 and the same short range and pass-through as
            /// LeftGap.
            /// </summary>
            [Bindable(true)]
            [DispId(53)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual short RightGap
            {
                get
                {
                    if (ocx != null)
                        return ocx.RightGap;
                    else
                        throw new AxHost.InvalidActiveXStateException("RightGap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.RightGap = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("RightGap", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Top gap, with dispatch id 54, forwarded unchanged in both directions.
            /// </summary>
            [Bindable(true)]
            [DispId(54)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual short TopGap
            {
                get
                {
                    if (ocx != null)
                        return ocx.TopGap;
                    else
                        throw new AxHost.InvalidActiveXStateException("TopGap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.TopGap = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("TopGap", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Bottom gap, with dispatch id 55; the attribute order differs from its neighbours,
            /// but attribute order has no effect.
            /// </summary>
            [Bindable(true)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            [DispId(55)]
            public virtual short BottomGap
            {
                get
                {
                    if (ocx != null)
                        return ocx.BottomGap;
                    else
                        throw new AxHost.InvalidActiveXStateException("BottomGap", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.BottomGap = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("BottomGap", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Resortable, ResortCaseSensitive and ResortDefaultAsc are independent bool flags in
            /// this wrapper: setting one changes no other here, and any link between them lives
            /// only in the control.
            /// </summary>
            [Bindable(true)]
            [DispId(56)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual bool Resortable
            {
                get
                {
                    if (ocx != null)
                        return ocx.Resortable;
                    else
                        throw new AxHost.InvalidActiveXStateException("Resortable", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.Resortable = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("Resortable", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Case-sensitivity flag for re-sorting, forwarded unchanged with dispatch id 57.
            /// </summary>
            [DispId(57)]
            [Bindable(true)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual bool ResortCaseSensitive
            {
                get
                {
                    if (ocx != null)
                        return ocx.ResortCaseSensitive;
                    else
                        throw new AxHost.InvalidActiveXStateException("ResortCaseSensitive", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.ResortCaseSensitive = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("ResortCaseSensitive", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Dispatch ids need not be consecutive and jump from 57 to 60 here; each must keep the
            /// value the control assigns to the property it stands for.
            /// </summary>
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            [DispId(60)]
            [Bindable(true)]
            public virtual bool ResortDefaultAsc
            {
                get
                {
                    if (ocx != null)
                        return ocx.ResortDefaultAsc;
                    else
                        throw new AxHost.InvalidActiveXStateException("ResortDefaultAsc", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.ResortDefaultAsc = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("ResortDefaultAsc", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
        
            /// <summary>
            /// Bool flag forwarded unchanged with dispatch id 61, and the last of the bindable,
            /// hidden properties.
            /// </summary>
            [Bindable(true)]
            [DispId(61)]
            [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
            public virtual bool GridTitle3D
            {
                get
                {
                    if (ocx != null)
                        return ocx.GridTitle3D;
                    else
                        throw new AxHost.InvalidActiveXStateException("GridTitle3D", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                set
                {
                    if (ocx != null)
                        ocx.GridTitle3D = value;
                    else
                        throw new AxHost.InvalidActiveXStateException("GridTitle3D", AxHost.ActiveXInvokeKind.PropertySet);
                }

            }
            #region Events

            /// <summary>
            /// Named ClickEvent so it does not hide the Click event AxHost inherits from Control;
            /// handlers attached here run only when RaiseOnClickEvent is called. The Synchronized
            /// accessors lock on this instance while the delegate field changes.
            /// </summary>
            public event System.EventHandler ClickEvent
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventClick -= value; }
			}
			
            /// <summary>
            /// Control's own double-click event is named DoubleClick, so DblClick clashes with no
            /// inherited member and keeps its short name.
            /// </summary>
            public event System.EventHandler DblClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventDblClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventDblClick -= value; }
			}
			
            /// <summary>
            /// The Event suffix here, and on the other key and mouse events, keeps these apart from
            /// the inherited WinForms KeyDown and the other events of the same base names.
            /// </summary>
            public event _IGRDisplayViewerEvents_KeyDownEventHandler KeyDownEvent
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventKeyDown += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventKeyDown -= value; }
			}
			
            public event _IGRDisplayViewerEvents_KeyPressEventHandler KeyPressEvent
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventKeyPress += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventKeyPress -= value; }
			}
			
            public event _IGRDisplayViewerEvents_KeyUpEventHandler KeyUpEvent
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventKeyUp += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventKeyUp -= value; }
			}
			
            public event _IGRDisplayViewerEvents_MouseDownEventHandler MouseDownEvent
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventMouseDown += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventMouseDown -= value; }
			}
			
            public event _IGRDisplayViewerEvents_MouseUpEventHandler MouseUpEvent
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventMouseUp += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventMouseUp -= value; }
			}
			
            public event _IGRDisplayViewerEvents_MouseMoveEventHandler MouseMoveEvent
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventMouseMove += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventMouseMove -= value; }
			}
			
            /// <summary>
            /// This is the event named by DefaultEvent on the class. Adding the same handler twice
            /// makes it run twice, and each remove takes off one instance, as with any delegate
            /// combination.
            /// </summary>
            public event _IGRDisplayViewerEvents_ControlClickEventHandler ControlClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventControlClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventControlClick -= value; }
			}
			
            public event _IGRDisplayViewerEvents_ControlDblClickEventHandler ControlDblClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventControlDblClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventControlDblClick -= value; }
			}
			
            public event _IGRDisplayViewerEvents_SectionClickEventHandler SectionClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventSectionClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventSectionClick -= value; }
			}
			
            public event _IGRDisplayViewerEvents_SectionDblClickEventHandler SectionDblClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventSectionDblClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventSectionDblClick -= value; }
			}
			
            /// <summary>
            /// Handlers for cell, section and chart events all receive the viewer's own argument
            /// objects, passed on by the matching Raise method without being copied or inspected.
            /// </summary>
            public event _IGRDisplayViewerEvents_ContentCellClickEventHandler ContentCellClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventContentCellClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventContentCellClick -= value; }
			}
			
            public event _IGRDisplayViewerEvents_ContentCellDblClickEventHandler ContentCellDblClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventContentCellDblClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventContentCellDblClick -= value; }
			}
			
            public event _IGRDisplayViewerEvents_TitleCellClickEventHandler TitleCellClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventTitleCellClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventTitleCellClick -= value; }
			}
			
            public event _IGRDisplayViewerEvents_TitleCellDblClickEventHandler TitleCellDblClick
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventTitleCellDblClick += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventTitleCellDblClick -= value; }
			}
			
            public event _IGRDisplayViewerEvents_ChartClickSeriesEventHandler ChartClickSeries
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventChartClickSeries += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventChartClickSeries -= value; }
			}
			
            public event _IGRDisplayViewerEvents_ChartDblClickSeriesEventHandler ChartDblClickSeries
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventChartDblClickSeries += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventChartDblClickSeries -= value; }
			}
			
            public event _IGRDisplayViewerEvents_ChartClickLegendEventHandler ChartClickLegend
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventChartClickLegend += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventChartClickLegend -= value; }
			}
			
            public event _IGRDisplayViewerEvents_ChartDblClickLegendEventHandler ChartDblClickLegend
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventChartDblClickLegend += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventChartDblClickLegend -= value; }
			}
			
            public event System.EventHandler ColumnLayoutChange
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventColumnLayoutChange += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventColumnLayoutChange -= value; }
			}
			
            /// <summary>
            /// The last custom event; as with the others, removing a handler that was never added
            /// leaves the delegate field unchanged.
            /// </summary>
            public event _IGRDisplayViewerEvents_SelectionCellChangeEventHandler SelectionCellChange
			{
				[MethodImpl(MethodImplOptions.Synchronized)]
				add { eventSelectionCellChange += value; }
				[MethodImpl(MethodImplOptions.Synchronized)]
				remove { eventSelectionCellChange -= value; }
			}
			#endregion

            /// <summary>
            /// Declared virtual but not override, so it hides Control.Refresh: a call through a
            /// Control-typed reference runs the WinForms method, not the viewer's. Like every
            /// member, it throws before ocx is attached.
            /// </summary>
            public virtual void Refresh()
            {
                if (ocx != null)
                    ocx.Refresh();
                else
                    throw new AxHost.InvalidActiveXStateException("Refresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Start and Stop forward with no arguments and keep no state in this wrapper, so
            /// calling one twice sends two calls to the control.
            /// </summary>
            public virtual void Start()
            {
                if (ocx != null)
                    ocx.Start();
                else
                    throw new AxHost.InvalidActiveXStateException("Start", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Stop has the same pass-through as Start; this wrapper does not check whether Start
            /// was called first.
            /// </summary>
            public virtual void Stop()
            {
                if (ocx != null)
                    ocx.Stop();
                else
                    throw new AxHost.InvalidActiveXStateException("Stop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Coordinates are short, so positions above 32767 must be cast by the caller. The
            /// object the control returns is passed back without any check.
            /// </summary>
            public virtual zenroTro.IGRControl GetControlFromPos(short xPos, short yPos)
            {
                if (ocx != null)
                {
                    return ocx.GetControlFromPos(xPos, yPos);
                }
                else
                    throw new AxHost.InvalidActiveXStateException("GetControlFromPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Section lookup by position, with the same short coordinates and unchecked result as
            /// GetControlFromPos.
            /// </summary>
            public virtual zenroTro.IGRSection GetSectionFromPos(short xPos, short yPos)
            {
                if (ocx != null)
                {
                    return ocx.GetSectionFromPos(xPos, yPos);
                }
                else
                    throw new AxHost.InvalidActiveXStateException("GetSectionFromPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Content-cell lookup by position, forwarded the same way; the result type is the
            /// viewer's content-cell interface.
            /// </summary>
            public virtual zenroTro.IGRColumnContentCell GetContentCellFromPos(short xPos, short yPos)
            {
                if (ocx != null)
                {
                    return ocx.GetContentCellFromPos(xPos, yPos);
                }
                else
                    throw new AxHost.InvalidActiveXStateException("GetContentCellFromPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Title-cell lookup by position, forwarded the same way; the result type is the
            /// viewer's title-cell interface.
            /// </summary>
            public virtual zenroTro.IGRColumnTitleCell GetTitleCellFromPos(short xPos, short yPos)
            {
                if (ocx != null)
                {
                    return ocx.GetTitleCellFromPos(xPos, yPos);
                }
                else
                    throw new AxHost.InvalidActiveXStateException("GetTitleCellFromPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Forwarded with no arguments and no result; the wrapper keeps no layout state of its
            /// own.
            /// </summary>
            public virtual void PostColumnLayout()
            {
                if (ocx != null)
                    ocx.PostColumnLayout();
                else
                    throw new AxHost.InvalidActiveXStateException("PostColumnLayout", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// The column name reaches the control as it is, with no null or empty check here, so
            /// matching rules such as letter case are the control's.
            /// </summary>
            public virtual bool GetColumnVisible(string columnName)
            {
                if (ocx != null)
                {
                    return ocx.GetColumnVisible(columnName);
                }
                else
                    throw new AxHost.InvalidActiveXStateException("GetColumnVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Setter counterpart of GetColumnVisible; the name and the flag both pass through
            /// unchanged.
            /// </summary>
            public virtual void SetColumnVisible(string columnName, bool visible)
            {
                if (ocx != null)
                    ocx.SetColumnVisible(columnName, visible);
                else
                    throw new AxHost.InvalidActiveXStateException("SetColumnVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Forwarded with no arguments; unlike Refresh and Update, it hides no inherited
            /// member.
            /// </summary>
            public virtual void UpdateView()
            {
                if (ocx != null)
                    ocx.UpdateView();
                else
                    throw new AxHost.InvalidActiveXStateException("UpdateView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Forwarded with no arguments; any re-sort follows the control's own resort flags,
            /// which this wrapper only passes through.
            /// </summary>
            public virtual void ResortRefresh()
            {
                if (ocx != null)
                    ocx.ResortRefresh();
                else
                    throw new AxHost.InvalidActiveXStateException("ResortRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// UpdateSelCell and UpdateSelRow forward with no arguments; the wrapper passes no
            /// selection values of its own.
            /// </summary>
            public virtual void UpdateSelCell()
            {
                if (ocx != null)
                    ocx.UpdateSelCell();
                else
                    throw new AxHost.InvalidActiveXStateException("UpdateSelCell", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Row counterpart of UpdateSelCell, forwarded the same way.
            /// </summary>
            public virtual void UpdateSelRow()
            {
                if (ocx != null)
                    ocx.UpdateSelRow();
                else
                    throw new AxHost.InvalidActiveXStateException("UpdateSelRow", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// The control object is handed to the control unchanged, so a null argument reaches it
            /// without any local check.
            /// </summary>
            public virtual void UpdateControl(zenroTro.IGRControl pControl)
            {
                if (ocx != null)
                    ocx.UpdateControl(pControl);
                else
                    throw new AxHost.InvalidActiveXStateException("UpdateControl", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// <summary>
            /// Control.Update is not virtual, so this declaration hides it: a call through a
            /// Control-typed reference repaints the window rather than calling the viewer's Update.
            /// </summary>
            public virtual void Update()
            {
                if (ocx != null)
                    ocx.Update();
                else
                    throw new AxHost.InvalidActiveXStateException("Update", AxHost.ActiveXInvokeKind.MethodInvoke);
            }

            /// Subscribes the multicaster to the viewer's COM events, which it passes on as .NET events.
            protected override void CreateSink()
            {
                // Request events from the interface reference.
                try
                {
                    // The multicaster is built first so it exists as the sink object for the
                    // connection on the next line; it receives this control as its reference back
                    // to the wrapper.
                    eventMulticaster = new AxGRDisplayViewerEventMulticaster(this);
                    // ConnectionPointCookie looks up the connection point for the event interface
                    // on ocx and advises the multicaster on it. If that throws, the empty catch
                    // swallows the exception and cookie keeps its old value, so no COM events are
                    // connected.
                    cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(zenroTro._IGRDisplayViewerEvents));
                }
                catch (Exception)
                {
                }
            }

            protected override void DetachSink()
            {
                try
                {
                    // Disconnect unadvises the sink. A null cookie or a failing disconnect throws
                    // into the empty catch, so DetachSink never passes an exception on to AxHost.
                    cookie.Disconnect();
                }
                catch (Exception)
                {
                }
            }

            protected override void AttachInterfaces()
            {
                // When the type library is imported, the ActiveX control is automatically
                // wrapped with an ActiveX wrapper class which needs to be constructed
                // with the underlying ActiveX control
                try
                {
                    // GetOcx returns the COM object AxHost created. If the cast fails, the
                    // exception is swallowed here, and the failure shows up only at the first
                    // member call, as an InvalidActiveXStateException.
                    ocx = (zenroTro.IGRDisplayViewer)GetOcx();
                }
                catch (Exception)
                {
                }
            }

            /// <summary>
            /// Internal, so only code in this assembly can fire the event; it does nothing when no
            /// handler is attached. Sender and arguments pass through unchanged, so handlers see
            /// whatever sender the caller supplied.
            /// </summary>
            internal void RaiseOnClickEvent(object sender, System.EventArgs e)
            {
                if (eventClick != null)
                    eventClick(sender, e);
            }

            /// <summary>
            /// Same pattern as RaiseOnClickEvent. If a handler throws, the handlers after it in the
            /// chain do not run, and the exception reaches the caller of this method.
            /// </summary>
            internal void RaiseOnDblClick(object sender, System.EventArgs e)
            {
                if (eventDblClick != null)
                    eventDblClick(sender, e);
            }

            /// <summary>
            /// Raises KeyDownEvent with the viewer's argument object unchanged; with no subscribers
            /// the call is a no-op.
            /// </summary>
            internal void RaiseOnKeyDownEvent(object sender, _IGRDisplayViewerEvents_KeyDownEvent e)
            {
                if (eventKeyDown != null)
                    eventKeyDown(sender, e);
            }

            /// <summary>
            /// Raises KeyPressEvent the same way, passing the argument object on as received.
            /// </summary>
            internal void RaiseOnKeyPressEvent(object sender, _IGRDisplayViewerEvents_KeyPressEvent e)
            {
                if (eventKeyPress != null)
                    eventKeyPress(sender, e);
            }

            /// <summary>
            /// Raises KeyUpEvent the same way; the null test means an empty subscriber list is
            /// never invoked.
            /// </summary>
            internal void RaiseOnKeyUpEvent(object sender, _IGRDisplayViewerEvents_KeyUpEvent e)
            {
                if (eventKeyUp != null)
                    eventKeyUp(sender, e);
            }

            /// <summary>
            /// Raises MouseDownEvent, not the inherited WinForms MouseDown, so only handlers on the
            /// suffixed event run.
            /// </summary>
            internal void RaiseOnMouseDownEvent(object sender, _IGRDisplayViewerEvents_MouseDownEvent e)
            {
                if (eventMouseDown != null)
                    eventMouseDown(sender, e);
            }

            /// <summary>
            /// Raises MouseUpEvent the same way, with sender and arguments unchanged.
            /// </summary>
            internal void RaiseOnMouseUpEvent(object sender, _IGRDisplayViewerEvents_MouseUpEvent e)
            {
                if (eventMouseUp != null)
                    eventMouseUp(sender, e);
            }

            /// <summary>
            /// Raises MouseMoveEvent; each call runs every attached handler synchronously on the
            /// calling thread.
            /// </summary>
            internal void RaiseOnMouseMoveEvent(object sender, _IGRDisplayViewerEvents_MouseMoveEvent e)
            {
                if (eventMouseMove != null)
                    eventMouseMove(sender, e);
            }

            /// <summary>
            /// Raises ControlClick, the class's default event, with the argument object as
            /// received.
            /// </summary>
            internal void RaiseOnControlClick(object sender, _IGRDisplayViewerEvents_ControlClickEvent e)
            {
                if (eventControlClick != null)
                    eventControlClick(sender, e);
            }

            /// <summary>
            /// Raises ControlDblClick the same way; a throwing handler stops the remaining ones.
            /// </summary>
            internal void RaiseOnControlDblClick(object sender, _IGRDisplayViewerEvents_ControlDblClickEvent e)
            {
                if (eventControlDblClick != null)
                    eventControlDblClick(sender, e);
            }

            /// <summary>
            /// Raises SectionClick, passing the section event arguments through unchanged.
            /// </summary>
            internal void RaiseOnSectionClick(object sender, _IGRDisplayViewerEvents_SectionClickEvent e)
            {
                if (eventSectionClick != null)
                    eventSectionClick(sender, e);
            }

            /// <summary>
            /// Raises SectionDblClick the same way.
            /// </summary>
            internal void RaiseOnSectionDblClick(object sender, _IGRDisplayViewerEvents_SectionDblClickEvent e)
            {
                if (eventSectionDblClick != null)
                    eventSectionDblClick(sender, e);
            }

            /// <summary>
            /// Raises ContentCellClick, passing the content-cell event arguments through unchanged.
            /// </summary>
            internal void RaiseOnContentCellClick(object sender, _IGRDisplayViewerEvents_ContentCellClickEvent e)
            {
                if (eventContentCellClick != null)
                    eventContentCellClick(sender, e);
            }

            /// <summary>
            /// Raises ContentCellDblClick the same way.
            /// </summary>
            internal void RaiseOnContentCellDblClick(object sender, _IGRDisplayViewerEvents_ContentCellDblClickEvent e)
            {
                if (eventContentCellDblClick != null)
                    eventContentCellDblClick(sender, e);
            }

            /// <summary>
            /// Raises TitleCellClick, passing the title-cell event arguments through unchanged.
            /// </summary>
            internal void RaiseOnTitleCellClick(object sender, _IGRDisplayViewerEvents_TitleCellClickEvent e)
            {
                if (eventTitleCellClick != null)
                    eventTitleCellClick(sender, e);
            }

            /// <summary>
            /// Raises TitleCellDblClick the same way.
            /// </summary>
            internal void RaiseOnTitleCellDblClick(object sender, _IGRDisplayViewerEvents_TitleCellDblClickEvent e)
            {
                if (eventTitleCellDblClick != null)
                    eventTitleCellDblClick(sender, e);
            }

            /// <summary>
            /// Raises ChartClickSeries, passing the chart event arguments through unchanged.
            /// </summary>
            internal void RaiseOnChartClickSeries(object sender, _IGRDisplayViewerEvents_ChartClickSeriesEvent e)
            {
                if (eventChartClickSeries != null)
                    eventChartClickSeries(sender, e);
            }

            /// <summary>
            /// Raises ChartDblClickSeries the same way.
            /// </summary>
            internal void RaiseOnChartDblClickSeries(object sender, _IGRDisplayViewerEvents_ChartDblClickSeriesEvent e)
            {
                if (eventChartDblClickSeries != null)
                    eventChartDblClickSeries(sender, e);
            }

            /// <summary>
            /// Raises ChartClickLegend, passing its event arguments through unchanged.
            /// </summary>
            internal void RaiseOnChartClickLegend(object sender, _IGRDisplayViewerEvents_ChartClickLegendEvent e)
            {
                if (eventChartClickLegend != null)
                    eventChartClickLegend(sender, e);
            }

            /// <summary>
            /// Raises ChartDblClickLegend the same way.
            /// </summary>
            internal void RaiseOnChartDblClickLegend(object sender, _IGRDisplayViewerEvents_ChartDblClickLegendEvent e)
            {
                if (eventChartDblClickLegend != null)
                    eventChartDblClickLegend(sender, e);
            }

            /// <summary>
            /// Raises ColumnLayoutChange with a plain EventArgs, so handlers get no layout data
            /// from this call.
            /// </summary>
            internal void RaiseOnColumnLayoutChange(object sender, System.EventArgs e)
            {
                if (eventColumnLayoutChange != null)
                    eventColumnLayoutChange(sender, e);
            }

            /// <summary>
            /// Raises SelectionCellChange, the last of the Raise methods, with the same null test
            /// and pass-through as the others.
            /// </summary>
            internal void RaiseOnSelectionCellChange(object sender, _IGRDisplayViewerEvents_SelectionCellChangeEvent e)
            {
                if (eventSelectionCellChange != null)
                    eventSelectionCellChange(sender, e);
            }
        }

}
