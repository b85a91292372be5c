/*
 * Bridges the designer's COM event source to managed delegates for the three _IGRDesignerEvents
 * callbacks. The connection point and the helper list are looked up lazily on the first add and
 * dropped when the last helper is removed. Each add advises its own sink helper with one delegate
 * slot filled, so the COM object holds one subscription per handler. Every add and remove runs
 * under a lock on this instance, which keeps the list, the connection point and their null states
 * consistent.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;

namespace grdesLib
{
    internal sealed partial class _IGRDesignerEvents_EventProvider : _IGRDesignerEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and read only by Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink helper per registered handler, in registration order. It is null until
        /// the first add and again after the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null before the first add and after teardown; an add treats null as the signal to run
        /// Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the connection point by the Guid attribute of _IGRDesignerEvents and starts an
        /// empty list. It is called only under the lock and only while m_ConnectionPoint is null.
        /// </summary>
        private void Init()
        {
            Guid eventsGuid = typeof(_IGRDesignerEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new ArrayList();
        }

        public void add_LayoutPanelContextMenu(_IGRDesignerEvents_LayoutPanelContextMenuEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                // Advise runs before the delegate is stored, so a callback arriving in between
                // hits the helper's null check and does nothing. If Advise throws, the helper
                // never reaches the list.
                _IGRDesignerEvents_SinkHelper helper = new _IGRDesignerEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_LayoutPanelContextMenuDelegate = eventHandler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes only the first helper whose layout-panel delegate equals the handler, where
        /// delegate equality compares target and method. A handler added twice must therefore be
        /// removed twice. An unknown handler or a null list changes nothing.
        /// </summary>
        public void remove_LayoutPanelContextMenu(_IGRDesignerEvents_LayoutPanelContextMenuEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    // n is read before any removal, and the loop breaks right after removing, so
                    // the stale count never indexes the list.
                    int n = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < n)
                    {
                        do
                        {
                            _IGRDesignerEvents_SinkHelper sinkHelper = (_IGRDesignerEvents_SinkHelper) m_aEventSinkHelpers[index];
                            if (sinkHelper.m_LayoutPanelContextMenuDelegate != null && sinkHelper.m_LayoutPanelContextMenuDelegate.Equals(eventHandler))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                // The cookie stored by Advise identifies this helper's
                                // subscription alone.
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Since n is at least 1 here, this holds only when the list had
                                // exactly one entry and is now empty. The connection point is then
                                // released and both fields are cleared, so the next add runs Init
                                // again.
                                if (1 >= n)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }

                                break;
                            }

                            ++index;
                        }
                        while (index < n);
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as add_LayoutPanelContextMenu, filling only the inspector slot.
        /// </summary>
        public void add_InspectorContextMenu(_IGRDesignerEvents_InspectorContextMenuEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _IGRDesignerEvents_SinkHelper helper = new _IGRDesignerEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_InspectorContextMenuDelegate = eventHandler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Matches on the inspector slot only; helpers made for the other events have it null and
        /// are skipped.
        /// </summary>
        public void remove_InspectorContextMenu(_IGRDesignerEvents_InspectorContextMenuEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int n = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < n)
                    {
                        do
                        {
                            _IGRDesignerEvents_SinkHelper sinkHelper = (_IGRDesignerEvents_SinkHelper) m_aEventSinkHelpers[index];
                            if (sinkHelper.m_InspectorContextMenuDelegate != null && sinkHelper.m_InspectorContextMenuDelegate.Equals(eventHandler))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (1 >= n)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }

                                break;
                            }

                            ++index;
                        }
                        while (index < n);
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as the other adds, filling only the explorer slot.
        /// </summary>
        public void add_ExplorerContextMenu(_IGRDesignerEvents_ExplorerContextMenuEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _IGRDesignerEvents_SinkHelper helper = new _IGRDesignerEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_ExplorerContextMenuDelegate = eventHandler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and teardown as the other removes, keyed on the explorer slot.
        /// </summary>
        public void remove_ExplorerContextMenu(_IGRDesignerEvents_ExplorerContextMenuEventHandler eventHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int n = m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (0 < n)
                    {
                        do
                        {
                            _IGRDesignerEvents_SinkHelper sinkHelper = (_IGRDesignerEvents_SinkHelper) m_aEventSinkHelpers[index];
                            if (sinkHelper.m_ExplorerContextMenuDelegate != null && sinkHelper.m_ExplorerContextMenuDelegate.Equals(eventHandler))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (1 >= n)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }

                                break;
                            }

                            ++index;
                        }
                        while (index < n);
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The cast happens here, so an object lacking IConnectionPointContainer fails with
        /// InvalidCastException at construction.
        /// </summary>
        public _IGRDesignerEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) container;
        }

        public void Dispose()
        {
            // Invokes the Finalize method resolved on the runtime type through reflection.
            // Finalization is then suppressed so the garbage collector does not run it again.
            GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
