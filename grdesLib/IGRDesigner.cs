/*
 * Declares the dual COM interface through which managed code drives the designer object. It runs
 * or tests a GRDesignerAction, switches GRDesignerOption and GRPropertyCategory flags one at a
 * time or all at once, and offers a few parameterless commands. The interface is ComImport and
 * none of its methods is marked PreserveSig. A failing HRESULT from any call is therefore thrown
 * as an exception, and each bool result is the method's retval.
 */
using System;
using System.Runtime.InteropServices;

namespace grdesLib
{
    [System.Runtime.InteropServices.Guid("283CDC73-0D7C-4CD9-9FE1-75B7919EF89A")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IGRDesigner
    {
        /// <summary>
        /// Early-bound calls use the declaration order as vtable slots, and late-bound calls use
        /// these DispIds, so neither the order nor any id may change.
        /// </summary>
        [System.Runtime.InteropServices.DispId(52)]
        void Post();
        /// <summary>
        /// ControlType crosses as a 16-bit short, and this side checks no range on it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(53)]
        void PrepareInsertControl([System.Runtime.InteropServices.In] short ControlType);
        [System.Runtime.InteropServices.DispId(54)]
        void CancelInsertControl();
        [System.Runtime.InteropServices.DispId(55)]
        void DoAction([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerAction")] GRDesignerAction Action);
        [System.Runtime.InteropServices.DispId(56)]
        bool IsActionEnabled([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerAction")] GRDesignerAction Action);
        [System.Runtime.InteropServices.DispId(57)]
        void Reload();
        /// <summary>
        /// Takes one option per call. As a COM interop parameter or result, the bool is marshaled
        /// as VARIANT_BOOL by default.
        /// </summary>
        [System.Runtime.InteropServices.DispId(70)]
        bool GetOptionValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerOption")] GRDesignerOption Option);
        [System.Runtime.InteropServices.DispId(71)]
        void SetOptionValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRDesignerOption")] GRDesignerOption Option, [System.Runtime.InteropServices.In] bool newVal);
        [System.Runtime.InteropServices.DispId(72)]
        void EnableAllOptions();
        [System.Runtime.InteropServices.DispId(73)]
        void DisableAllOptions();
        /// <summary>
        /// Mirrors the option pair above, but is keyed by GRPropertyCategory instead of
        /// GRDesignerOption.
        /// </summary>
        [System.Runtime.InteropServices.DispId(74)]
        bool GetPublishedValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRPropertyCategory")] GRPropertyCategory PropertyCategory);
        [System.Runtime.InteropServices.DispId(75)]
        void SetPublishedValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.ComAliasName("grdesLib.GRPropertyCategory")] GRPropertyCategory PropertyCategory, [System.Runtime.InteropServices.In] bool newVal);
        [System.Runtime.InteropServices.DispId(76)]
        void EnableAllPublished();
        [System.Runtime.InteropServices.DispId(77)]
        void DisableAllPublished();
    }
}
