/*
 * Numbers the commands that IGRDesigner.DoAction runs and IsActionEnabled tests. The 51 values run
 * from 0 to 50 with no gaps. Edit commands come first, then automatic sizing and generation,
 * section moves, report settings, inserts, and finally the alignment, sizing, spacing and ordering
 * formats.
 */
using System;
using System.Runtime.InteropServices;

namespace grdesLib
{
    /// <summary>
    /// Only the integer crosses to the COM object when DoAction or IsActionEnabled is called, so
    /// renumbering a member would send it a different command.
    /// </summary>
    [System.Runtime.InteropServices.Guid("753DC02E-2966-4127-AF11-A78C6916E274")]
    public enum GRDesignerAction
    {
        grdaEditUndo = 0,
        grdaEditRedo = 1,
        grdaEditCut = 2,
        grdaEditPaste = 3,
        grdaEditCopy = 4,
        grdaEditDelete = 5,
        grdaEditSelectAll = 6,
        grdaAutoSizeControl = 7,
        grdaAutoGenColumn = 8,
        grdaAutoGenField = 9,
        grdaSectionMoveUp = 10,
        grdaSectionMoveDown = 11,
        grdaReportPaperSetting = 12,
        grdaSetupDBQuery = 13,
        grdaReportParameterCollection = 14,
        grdaReportGroupCollection = 15,
        grdaReportColumnCollection = 16,
        grdaReportFieldCollection = 17,
        grdaReportColumnTitleLayout = 18,
        grdaReportSimulatePreview = 19,
        grdaReportSimulateDisplay = 20,
        grdaInsertReportHeader = 21,
        grdaInsertReportFooter = 22,
        grdaInsertPageHeader = 23,
        grdaInsertPageFooter = 24,
        grdaInsertDetailGrid = 25,
        grdaInsertGroup = 26,
        grdaInsertField = 27,
        grdaInsertColumn = 28,
        grdaInsertParameter = 29,
        grdaFormatAlignLeft = 30,
        grdaFormatAlignRight = 31,
        grdaFormatAlignCenter = 32,
        grdaFormatAlignTop = 33,
        grdaFormatAlignMiddle = 34,
        grdaFormatAlignBottom = 35,
        grdaFormatAlignToGrid = 36,
        grdaFormatSizeSameWidth = 37,
        grdaFormatSizeSameHeight = 38,
        grdaFormatSizeSameBoth = 39,
        grdaFormatSizeToGrid = 40,
        grdaFormatSpaceEquallyVertical = 41,
        grdaFormatSpaceIncreaseVertical = 42,
        grdaFormatSpaceDecreaseVertical = 43,
        grdaFormatSpaceEquallyHorizontal = 44,
        grdaFormatSpaceIncreaseHorizontal = 45,
        grdaFormatSpaceDecreaseHorizontal = 46,
        grdaFormatSpaceRemoveHorizontal = 47,
        grdaFormatSpaceRemoveVertical = 48,
        grdaFormatOrderBringToFront = 49,
        grdaFormatOrderSendToBack = 50,
    }
}
