/*
 * Receives the _IGRDesignerEvents calls from the COM source and forwards each one to its matching
 * delegate field when that field is set. The event provider fills one slot per instance and relies
 * on m_dwCookie for the later Unadvise. ClassInterfaceType.None exposes only the implemented event
 * interface to COM.
 */
namespace grdesLib
{
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _IGRDesignerEvents_SinkHelper : _IGRDesignerEvents
    {
        public _IGRDesignerEvents_LayoutPanelContextMenuEventHandler m_LayoutPanelContextMenuDelegate;

        public _IGRDesignerEvents_InspectorContextMenuEventHandler m_InspectorContextMenuDelegate;

        public _IGRDesignerEvents_ExplorerContextMenuEventHandler m_ExplorerContextMenuDelegate;

        /// <summary>
        /// Zero until the provider's Advise call writes the subscription cookie into it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// An unset slot makes the call a no-op, so a helper registered for another event ignores
        /// it.
        /// </summary>
        public void LayoutPanelContextMenu()
        {
            if (m_LayoutPanelContextMenuDelegate != null)
            {
                m_LayoutPanelContextMenuDelegate();
            }
        }

        public void InspectorContextMenu()
        {
            if (m_InspectorContextMenuDelegate != null)
            {
                m_InspectorContextMenuDelegate();
            }
        }

        public void ExplorerContextMenu()
        {
            if (m_ExplorerContextMenuDelegate != null)
            {
                m_ExplorerContextMenuDelegate();
            }
        }

        internal _IGRDesignerEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_LayoutPanelContextMenuDelegate = null;
            m_InspectorContextMenuDelegate = null;
            m_ExplorerContextMenuDelegate = null;
        }
    }
}
