/*
 * Declares the runtime-callable wrapper for the designer COM object, so managed code can create it
 * with new and call it through IGRDesigner. Its members fall into four groups: editing commands,
 * boolean options, published property categories, and three context-menu events. The options and
 * published categories each have a get and set pair for one entry and a pair that switches every
 * entry at once.
 */
using System;
using System.Runtime.InteropServices;

namespace grdesLib
{
    /// <summary>
    /// Creatable class for the designer. Its methods have no body; the runtime forwards each call
    /// to the COM object, so every signature and DispId must match IGRDesigner.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("grdesLib._IGRDesignerEvents\0\0")]
    [System.Runtime.InteropServices.Guid("F5EFB38E-EBEF-46E9-A9B5-051076391D72")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public class GRDesignerClass : IGRDesigner, GRDesigner, _IGRDesignerEvents_Event
    {
        /// <summary>
        /// DispIds jump from 57 to 70. Calls bind by these numbers, so they must stay exactly as
        /// the designer defines them.
        /// </summary>
        [System.Runtime.InteropServices.DispId(52)]
        public extern virtual void Post();
        /// <summary>
        /// ControlType is a plain short rather than an enum, so the compiler cannot check that the
        /// value is one the designer accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispId(53)]
        public extern virtual void PrepareInsertControl([System.Runtime.InteropServices.In] short ControlType);
        [System.Runtime.InteropServices.DispId(54)]
        public extern virtual void CancelInsertControl();
        /// <summary>
        /// ComAliasName records the type library's name for the enum parameter, so the marshaled
        /// type matches what the COM object declares.
        /// </summary>
        [System.Runtime.InteropServices.DispId(55)]
        public extern virtual void DoAction([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerAction")] GRDesignerAction Action);
        /// <summary>
        /// Takes the same GRDesignerAction values as DoAction and reports whether that action is
        /// currently allowed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(56)]
        public extern virtual bool IsActionEnabled([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerAction")] GRDesignerAction Action);
        [System.Runtime.InteropServices.DispId(57)]
        public extern virtual void Reload();
        /// <summary>
        /// Reads one boolean option, and SetOptionValue at DispId 71 writes it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(70)]
        public extern virtual bool GetOptionValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerOption")] GRDesignerOption Option);
        [System.Runtime.InteropServices.DispId(71)]
        public extern virtual void SetOptionValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerOption")] GRDesignerOption Option, [System.Runtime.InteropServices.In] bool newVal);
        /// <summary>
        /// EnableAllOptions and DisableAllOptions set every option in one call rather than looping
        /// over Set.
        /// </summary>
        [System.Runtime.InteropServices.DispId(72)]
        public extern virtual void EnableAllOptions();
        [System.Runtime.InteropServices.DispId(73)]
        public extern virtual void DisableAllOptions();
        /// <summary>
        /// Works the same way as the option pair, but the key is a GRPropertyCategory rather than a
        /// GRDesignerOption.
        /// </summary>
        [System.Runtime.InteropServices.DispId(74)]
        public extern virtual bool GetPublishedValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRPropertyCategory")] GRPropertyCategory PropertyCategory);
        [System.Runtime.InteropServices.DispId(75)]
        public extern virtual void SetPublishedValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRPropertyCategory")] GRPropertyCategory PropertyCategory, [System.Runtime.InteropServices.In] bool newVal);
        [System.Runtime.InteropServices.DispId(76)]
        public extern virtual void EnableAllPublished();
        [System.Runtime.InteropServices.DispId(77)]
        public extern virtual void DisableAllPublished();
        /// <summary>
        /// The events of _IGRDesignerEvents_Event, extern like the methods above.
        /// </summary>
        public extern virtual event _IGRDesignerEvents_LayoutPanelContextMenuEventHandler LayoutPanelContextMenu;
        /// <summary>
        /// Subscriptions bind through the _IGRDesignerEvents source interface named in
        /// ComSourceInterfaces on the class.
        /// </summary>
        public extern virtual event _IGRDesignerEvents_InspectorContextMenuEventHandler InspectorContextMenu;
        /// <summary>
        /// Each of the three context-menu events has its own handler delegate type, so one handler
        /// cannot be attached to another event.
        /// </summary>
        public extern virtual event _IGRDesignerEvents_ExplorerContextMenuEventHandler ExplorerContextMenu;
    }
}
