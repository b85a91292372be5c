/*
 * Switches that IGRDesigner.GetOptionValue and SetOptionValue read and write one at a time. Each
 * value is a distinct single bit: bits 0 to 3, then 8 to 12, then 24 to 26 (16777216 is 1 << 24).
 */
using System;
using System.Runtime.InteropServices;

namespace grdesLib
{
    [System.Runtime.InteropServices.Guid("299CF7D0-1C7E-491F-9962-1E1449777097")]
    public enum GRDesignerOption
    {
        grdoShowRuler = 1,
        grdoCanPopupMenu = 2,
        grdoShowInspector = 4,
        grdoShowExplorer = 8,
        grdoShowSectionLine = 256,
        grdoShowMarginLine = 512,
        grdoCanResizeSection = 1024,
        grdoCanChangeMargin = 2048,
        grdoCanDeleteObject = 4096,
        grdoShowDetailGridToolbar = 16777216,
        grdoShowDetailGridColumnRuler = 33554432,
        grdoCanModifyDBSettings = 67108864,
    }
}
