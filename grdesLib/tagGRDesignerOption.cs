/*
 * Same names and values as GRDesignerOption, but without a Guid attribute; IGRDesigner accepts
 * only GRDesignerOption.
 */
namespace grdesLib
{
    public enum tagGRDesignerOption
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
