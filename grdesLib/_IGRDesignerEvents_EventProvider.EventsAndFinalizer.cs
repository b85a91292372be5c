/*
 * Wires the three designer events to the add_ and remove_ methods. The finalizer tears the
 * connection down by unadvising each stored sink helper's cookie and then releasing the connection
 * point.
 */
using System;
using System.Runtime.InteropServices;
using System.Threading;

namespace grdesLib
{
    internal sealed partial class _IGRDesignerEvents_EventProvider
    {
        /// <summary>
        /// These are explicit implementations, so a caller must hold an _IGRDesignerEvents_Event
        /// reference to add or remove these handlers, as the tests do.
        /// </summary>
        event _IGRDesignerEvents_LayoutPanelContextMenuEventHandler _IGRDesignerEvents_Event.LayoutPanelContextMenu
        {
            add { add_LayoutPanelContextMenu(value); }
            remove { remove_LayoutPanelContextMenu(value); }
        }

        event _IGRDesignerEvents_InspectorContextMenuEventHandler _IGRDesignerEvents_Event.InspectorContextMenu
        {
            add { add_InspectorContextMenu(value); }
            remove { remove_InspectorContextMenu(value); }
        }

        event _IGRDesignerEvents_ExplorerContextMenuEventHandler _IGRDesignerEvents_Event.ExplorerContextMenu
        {
            add { add_ExplorerContextMenu(value); }
            remove { remove_ExplorerContextMenu(value); }
        }

        /// <summary>
        /// Unadvises every sink helper still connected and releases the connection point. Errors
        /// are swallowed, since this also runs on the finalizer thread.
        /// </summary>
        ~_IGRDesignerEvents_EventProvider()
        {
            // Holds this object's monitor for the whole teardown, so any code that locks the same
            // object waits until the teardown ends.
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    int n = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < n; index++)
                    {
                        _IGRDesignerEvents_SinkHelper sinkHelper = (_IGRDesignerEvents_SinkHelper) m_aEventSinkHelpers[index];
                        // An exception from Unadvise ends the loop here and skips the release
                        // below; the catch then drops it.
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }

                    Marshal.ReleaseComObject(m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
