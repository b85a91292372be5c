/*
 * Parameterless callback that the sink helper invokes on InspectorContextMenu.
 */
using System.Runtime.InteropServices;

namespace grdesLib
{
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IGRDesignerEvents_InspectorContextMenuEventHandler();
}
