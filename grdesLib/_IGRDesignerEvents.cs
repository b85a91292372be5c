/*
 * Outgoing dispatch interface of the designer: the COM object calls these three methods on each
 * advised sink, and _IGRDesignerEvents_SinkHelper implements them.
 */
using System;
using System.Runtime.InteropServices;

namespace grdesLib
{
    [System.Runtime.InteropServices.Guid("B89F92F4-5E58-413E-8E73-4A0B28B9E9BF")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface _IGRDesignerEvents
    {
        /// <summary>
        /// Calls arrive through IDispatch by DispId (1, 11, 21), so those ids must match what the
        /// source fires, not the method names or their order.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSig]
        [System.Runtime.InteropServices.DispId(1)]
        void LayoutPanelContextMenu();
        [System.Runtime.InteropServices.PreserveSig]
        [System.Runtime.InteropServices.DispId(11)]
        void InspectorContextMenu();
        [System.Runtime.InteropServices.PreserveSig]
        [System.Runtime.InteropServices.DispId(21)]
        void ExplorerContextMenu();
    }
}
