using System.Runtime.InteropServices;

namespace grdesLib
{
    /// <summary>
    /// The designer's events as .NET events. Adding a handler on a created designer goes through
    /// _IGRDesignerEvents_EventProvider, which advises a sink helper on the source interface.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterface(typeof(_IGRDesignerEvents), typeof(_IGRDesignerEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisible(false)]
    public interface _IGRDesignerEvents_Event
    {
        event _IGRDesignerEvents_LayoutPanelContextMenuEventHandler LayoutPanelContextMenu;
        event _IGRDesignerEvents_InspectorContextMenuEventHandler InspectorContextMenu;
        event _IGRDesignerEvents_ExplorerContextMenuEventHandler ExplorerContextMenu;
    }
}
