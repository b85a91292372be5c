/*
 * Declares the integer constants that the COM report objects in this program exchange with managed
 * code. Each enum carries a Guid attribute, which gives it a fixed identity in the COM type
 * library. The values cross COM as plain integers, so changing a member's number changes what it
 * means on the other side. Some enums start at 0 and some at 1, and some skip numbers or declare
 * members out of numeric order. GRBorderStyles, GRSharePrintSetupOption and GRShiftStates are bit
 * sets whose members combine with bitwise OR, and GRTextAlign packs a vertical part and a
 * horizontal part into one value. GRToolControlType is the argument type of
 * GRPrintViewerClass.AddToolbarControl.
 */
namespace zenroTro {
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Each member is a single bit, so a set of borders is their bitwise OR: left plus bottom is 1
    /// | 8 = 9, and all four sides is 15. Test for one side with (value &amp; grbsDrawTop) != 0,
    /// because a combined value equals no single member.
    /// </summary>
    [Guid("132FDE21-7F91-4210-9F24-89296F70727B")]
    public enum GRBorderStyles {
        
        grbsDrawLeft = 1,
        
        grbsDrawTop = 2,
        
        grbsDrawRight = 4,
        
        grbsDrawBottom = 8,
    }
    
    [Guid("6824D157-008C-4011-AC18-DD06F93D7F30")]
    public enum GRCenterStyle {
        
        grcsNone = 0,
        
        grcsHorizontal = 1,
        
        grcsVertical = 2,
        
        /// <summary>
        /// grcsBoth equals grcsHorizontal | grcsVertical (1 | 2 = 3), so code that tests bits with
        /// &amp; reads it as both directions at once.
        /// </summary>
        grcsBoth = 3,
    }
    
    /// <summary>
    /// Numbering starts at 1, so default(GRChartType), such as an unset field, is 0 and matches no
    /// member.
    /// </summary>
    [Guid("13B14F32-370D-44B3-B601-56FA540622FD")]
    public enum GRChartType {
        
        grctBarChart = 1,
        
        grctPieChart = 2,
        
        grctLineChart = 3,
    }
    
    [Guid("9F918AEE-5C34-4EC7-BA4D-829588964D93")]
    public enum GRColumnPrintAdaptMethod {
        
        grcpamDiscard = 1,
        
        grcpamWrap = 2,
        
        grcpamToNewPage = 3,
        
        grcpamResizeToFit = 4,
        
        grcpamToNewPageRFC = 5,
        
        grcpamShrinkToFit = 6,
    }
    
    [Guid("894581CD-48E7-4FD0-9184-7E8BD1563BE0")]
    public enum GRControlType {
        
        grctStaticBox = 1,
        
        grctShapeBox = 2,
        
        grctSystemVarBox = 3,
        
        grctFieldBox = 4,
        
        grctSummaryBox = 5,
        
        grctRichTextBox = 6,
        
        grctPictureBox = 7,
        
        grctMemoBox = 8,
        
        grctSubReport = 9,
        
        grctLine = 10,
        
        grctChart = 11,
    }
    
    /// <summary>
    /// Like GRCenterStyle, GRDockStyle, GRLineType, GRPenStyle and GRTextOrientation, this enum
    /// begins at 0, so a zero-initialised value already names grdcDefault. Enums here that begin at
    /// 1 have no member for 0.
    /// </summary>
    [Guid("4E540578-5C41-40AC-95D8-898F511F7D19")]
    public enum GRDisplayCursor {
        
        grdcDefault = 0,
        
        grdcArrow = 1,
        
        grdcMagnify = 2,
        
        grdcFinger = 3,
        
        grdcAffirm = 4,
        
        grdcNegative = 5,
    }
    
    [Guid("A3081B46-DDE5-4EF5-B425-A1FDEDCD4489")]
    public enum GRDockStyle {
        
        grdsNone = 0,
        
        grdsLeft = 1,
        
        grdsTop = 2,
        
        grdsRight = 3,
        
        grdsBottom = 4,
        
        grdsFill = 5,
    }
    
    [Guid("C2883B98-3A72-4A6B-8D40-3EAC694A52CA")]
    public enum GRExportImageType {
        
        greitBMP = 1,
        
        greitPNG = 2,
        
        greitJPEG = 3,
        
        greitGIF = 4,
    }
    
    [Guid("F28567EB-0F37-4701-A474-2FCB2DC353DD")]
    public enum GRExportType {
        
        gretXLS = 1,
        
        gretTXT = 2,
        
        gretHTM = 3,
        
        gretRTF = 4,
        
        gretPDF = 5,
        
        gretCSV = 6,
        
        gretIMG = 7,
    }
    
    /// <summary>
    /// The values skip 2 and 4. The five members that share a name with GRParameterDataType also
    /// share its numbers (String 1, Integer 3, Float 5, Boolean 7, DateTime 8), so a cast between
    /// the two enums keeps their meaning. grftCurrency 6 and grftBinary 9 have no counterpart there
    /// and cast to undefined GRParameterDataType values.
    /// </summary>
    [Guid("6E67E792-F184-4E77-B5A4-8AD9ABDF774F")]
    public enum GRFieldType {
        
        grftString = 1,
        
        grftInteger = 3,
        
        grftFloat = 5,
        
        grftCurrency = 6,
        
        grftBoolean = 7,
        
        grftDateTime = 8,
        
        grftBinary = 9,
    }
    
    [Guid("FF26DE0B-6A74-4B4D-863B-9215CA55A1BC")]
    public enum GRGridRowType {
        
        grgrtRecord = 1,
        
        grgrtGroupHeader = 2,
        
        grgrtGroupFooter = 3,
    }
    
    /// <summary>
    /// grgktsNone is 1, not 0, so a zero value is not "none" here.
    /// </summary>
    [Guid("C05ACBDB-C2F8-4D02-AD46-55B9061BDF89")]
    public enum GRGrpKpTogetherStyle {
        
        grgktsNone = 1,
        
        grgktsFirstDetail = 2,
        
        grgktsAll = 3,
    }
    
    [Guid("7804DD94-1861-4232-87EF-39037B418CF2")]
    public enum GRLineType {
        
        grltTopLeftToBottomRight = 0,
        
        grltBottomLeftToTopRight = 1,
        
        grltTopLeftToTopRight = 2,
        
        grltMiddleLeftToMiddleRight = 3,
        
        grltBottomLeftToBottomRight = 4,
        
        grltTopLeftToBottomLeft = 5,
        
        grltTopCenterToBottomCenter = 6,
        
        grltTopRightToBottomRight = 7,
    }
    
    [Guid("14143D7A-5315-4B64-8B07-99A2B79D4BFE")]
    public enum GRMouseButton {
        
        grmbLeft = 1,
        
        grmbRight = 2,
        
        grmbMiddle = 3,
    }
    
    /// <summary>
    /// Uses the same values 1 to 4 as GRNewPageStyle, member for member, so a cast between the two
    /// maps None, Before, After and BeforeAfter onto each other.
    /// </summary>
    [Guid("FADD92D3-6351-4088-B14F-AD4EB326722D")]
    public enum GRNewPageColumnStyle {
        
        grncsNone = 1,
        
        grncsBefore = 2,
        
        grncsAfter = 3,
        
        grncsBeforeAfter = 4,
    }
    
    [Guid("0B1C4720-6C96-4FBA-BD8E-AFB487A94638")]
    public enum GRNewPageStyle {
        
        grnpsNone = 1,
        
        grnpsBefore = 2,
        
        grnpsAfter = 3,
        
        grnpsBeforeAfter = 4,
    }
    
    /// <summary>
    /// The members are not in positional order: grbaMiddle is 3, after grbaBottom 2, so sorting by
    /// value puts middle last.
    /// </summary>
    [Guid("0B950C08-D99A-4A90-9D8B-E8A0DCF6D11B")]
    public enum GROCGroupHeaderVAlign {
        
        grbaTop = 1,
        
        grbaBottom = 2,
        
        grbaMiddle = 3,
    }
    
    [Guid("8F30B065-CE80-49C2-9898-D1C67BBF4C11")]
    public enum GRPageColumnDirection {
        
        grpcdDownAcross = 1,
        
        grpcdAcrossDown = 2,
    }
    
    [Guid("1857E38D-78BB-47EF-8D79-E2E75016BEF0")]
    public enum GRPaperOrientation {
        
        grpoPortrait = 1,
        
        grpoLandscape = 2,
    }
    
    /// <summary>
    /// Members are declared out of numeric order. The values run 1 to 15 with 12 and 13 unused, and
    /// grpskCustom stands apart at 256, so compare by value and not by declaration position.
    /// </summary>
    [Guid("8F20CAE4-4834-49AD-A5F1-D9F8A39CB686")]
    public enum GRPaperSourceKind {
        
        grpskAutomaticFeed = 7,
        
        grpskCassette = 14,
        
        grpskCustom = 256,
        
        grpskEnvelope = 5,
        
        grpskFormSource = 15,
        
        grpskLargeCapacity = 11,
        
        grpskLargeFormat = 10,
        
        grpskLower = 2,
        
        grpskManual = 4,
        
        grpskManualFeed = 6,
        
        grpskMiddle = 3,
        
        grpskSmallFormat = 9,
        
        grpskTractorFeed = 8,
        
        grpskUpper = 1,
    }
    
    [Guid("43F958BE-80B0-4796-8E1E-65491B1B1B15")]
    public enum GRParameterDataType {
        
        grptString = 1,
        
        grptInteger = 3,
        
        grptFloat = 5,
        
        grptBoolean = 7,
        
        grptDateTime = 8,
    }
    
    [Guid("0DEAAFDB-2933-47AC-B266-8F03DE6338DD")]
    public enum GRPenStyle {
        
        grpsSolid = 0,
        
        grpsDash = 1,
        
        grpsDot = 2,
        
        grpsDashDot = 3,
        
        grpsDashDotDot = 4,
        
        grpsClear = 5,
        
        grpsInsideFrame = 6,
    }
    
    [Guid("B003E61B-E95A-40B3-8CB2-D55AA56F8FDE")]
    public enum GRPictureAlignment {
        
        grpaTopLeft = 1,
        
        grpaTopRight = 2,
        
        grpaCenter = 3,
        
        grpaBottomLeft = 4,
        
        grpaBottomRight = 5,
    }
    
    /// <summary>
    /// This GUID differs from GRPictureAlignment's by one digit, and GRShapeType's differs from
    /// GRPictureAlignment's by one digit as well, so keep each one distinct when editing.
    /// </summary>
    [Guid("B003E61B-E96A-40B3-8CB2-D55AA56F8FDE")]
    public enum GRPictureSizeMode {
        
        grpsmClip = 1,
        
        grpsmStretch = 2,
        
        grpsmZoom = 3,
        
        grpsmEnsureFullView = 4,
    }
    
    [Guid("FEFD0FDE-919E-4667-B5BC-435E171107AB")]
    public enum GRPrintGenerateStyle {
        
        grpgsOnlyForm = 1,
        
        grpgsOnlyContent = 2,
        
        grpgsAll = 3,
    }
    
    [Guid("CC18C8CD-0525-4769-8214-55B766B09AB2")]
    public enum GRPrintPageType {
        
        grpptAllSelectionPages = 1,
        
        grpptOddSelectionPages = 2,
        
        grpptEvenSelectionPages = 3,
    }
    
    /// <summary>
    /// This GUID is one digit off GRShiftStates' (0535 against 0525), so check it digit by digit
    /// before changing either.
    /// </summary>
    [Guid("CC18C8CD-0535-4869-8214-55B766B09AB2")]
    public enum GRPrintRangeType {
        
        grprtAllPages = 1,
        
        grprtCurrentPage = 2,
        
        grprtSelectionPages = 3,
    }
    
    [Guid("317E6B05-678A-4D20-A85B-29AD1C6CAC26")]
    public enum GRPrintType {
        
        grptForm = 1,
        
        grptContent = 2,
    }
    
    [Guid("55DB78E0-8CFA-40AE-A444-3D91BE983048")]
    public enum GRPrintViewMode {
        
        grpvmSinglePage = 1,
        
        grpvmMultiPage = 2,
    }
    
    [Guid("DA073B30-05A7-4433-9BA4-E9DD697A3A0B")]
    public enum GRRepeatStyle {
        
        grrsNone = 1,
        
        grrsOnPage = 2,
        
        grrsOnPageColumn = 3,
        
        grrsOnGroupHeader = 4,
    }
    
    /// <summary>
    /// The GUID differs by one digit from GRShiftStates' and by two from GRPrintPageType's, so check
    /// it digit by digit before changing it.
    /// </summary>
    [Guid("CE18C8CD-0525-4869-8214-55B766B09AB2")]
    public enum GRReportDisplayMode {
        
        grrdmScreenView = 1,
        
        grrdmPrintGenerate = 2,
        
        grrdmIdle = 3,
    }
    
    /// <summary>
    /// Value 3 is skipped between grstReportHeader 2 and grstReportFooter 4, so a loop from 1 to 9
    /// reaches one undefined value; Enum.IsDefined filters it out.
    /// </summary>
    [Guid("E005D9F9-8093-4E0E-9AA7-55F1C8096B46")]
    public enum GRSectionType {
        
        grstPageHeader = 1,
        
        grstReportHeader = 2,
        
        grstReportFooter = 4,
        
        grstPageFooter = 5,
        
        grstColumnTitle = 6,
        
        grstColumnContent = 7,
        
        grstGroupHeader = 8,
        
        grstGroupFooter = 9,
    }
    
    [Guid("B003E61B-E95A-40B2-8CB2-D55AA56F8FDE")]
    public enum GRShapeType {
        
        grsbtCircle = 1,
        
        grsbtEllipse = 2,
        
        grsbtRectangle = 3,
        
        grsbtRoundRect = 4,
        
        grsbtRoundSquare = 5,
        
        grsbtSquare = 6,
        
        grsbtLine = 7,
    }
    
    /// <summary>
    /// The options are bits from 1 to 16 and combine by OR: margin plus orientation is 1 | 4 = 5,
    /// and all five together are 31.
    /// </summary>
    [Guid("5A0CE871-44CF-4341-BA6B-0EE444783B86")]
    public enum GRSharePrintSetupOption {
        
        grspsoPaperMargin = 1,
        
        grspsoPaperKind = 2,
        
        grspsoPaperOrientation = 4,
        
        grspsoPaperSource = 8,
        
        grspsoSelectedPrinter = 16,
    }
    
    /// <summary>
    /// Each member is its own bit, so one value can carry keys and buttons together: Ctrl with a
    /// left double click is 4 | 8 | 64 = 76. Test with &amp; rather than ==.
    /// </summary>
    [Guid("CC18C8CD-0525-4869-8214-55B766B09AB2")]
    public enum GRShiftStates {
        
        grssShift = 1,
        
        grssAlt = 2,
        
        grssCtrl = 4,
        
        grssLeft = 8,
        
        grssRight = 16,
        
        grssMiddle = 32,
        
        grssDouble = 64,
    }
    
    [Guid("57EBAB7D-A526-4E04-8419-247595ACDA27")]
    public enum GRSummaryFun {
        
        grsfSum = 1,
        
        grsfAvg = 2,
        
        grsfCount = 3,
        
        grsfMin = 4,
        
        grsfMax = 5,
    }
    
    /// <summary>
    /// All eight members are negative, from -1 down to -8, and none is 0.
    /// </summary>
    [Guid("5C038FCC-BB3A-4F99-86AC-139D730A5C8C")]
    public enum GRSystemImage {
        
        grsiChecked = -1,
        
        grsiUnchecked = -2,
        
        grsi3DChecked = -3,
        
        grsi3DUnchecked = -4,
        
        grsiAffirm = -5,
        
        grsiNegative = -6,
        
        grsiArrowDown = -7,
        
        grsiArrowUp = -8,
    }
    
    /// <summary>
    /// The three group row numbers are consecutive, so grsvGroup1RowNo + (n - 1) gives group n for
    /// n from 1 to 3. A larger n lands on grsvRowNo or beyond.
    /// </summary>
    [Guid("6613E652-BAEC-4ADE-A8FD-85DFCD70854E")]
    public enum GRSystemVarType {
        
        grsvCurrentDateTime = 1,
        
        grsvPageCount = 2,
        
        grsvPageNumber = 3,
        
        grsvRecordNo = 4,
        
        grsvGroup1RowNo = 5,
        
        grsvGroup2RowNo = 6,
        
        grsvGroup3RowNo = 7,
        
        grsvRowNo = 8,
    }
    
    /// <summary>
    /// Each value is one vertical bit (16 top, 32 middle, 64 bottom) plus one horizontal bit (1
    /// left, 2 center, 4 right). For example, grtaBottomCenter is 64 + 2 = 66, so value &amp; 7
    /// yields the horizontal part and value &amp; 112 the vertical part.
    /// </summary>
    [Guid("38EFB0EF-1C46-4840-8C3F-C32C089A0D33")]
    public enum GRTextAlign {
        
        grtaTopLeft = 17,
        
        grtaTopCenter = 18,
        
        grtaTopRight = 20,
        
        grtaBottomLeft = 65,
        
        grtaBottomCenter = 66,
        
        grtaBottomRight = 68,
        
        grtaMiddleLeft = 33,
        
        grtaMiddleCenter = 34,
        
        grtaMiddleRight = 36,
    }
    
    /// <summary>
    /// The values 0, 5, 9, 22 and 25 form no sequence and are declared out of numeric order, so a
    /// member cannot be derived from its neighbours.
    /// </summary>
    [Guid("3E5F5B68-76AD-4901-94EE-D370231D6EB5")]
    public enum GRTextOrientation {
        
        grtoDefault = 0,
        
        grtoU2DL2R0 = 5,
        
        grtoD2UL2R1 = 22,
        
        grtoU2DR2L0 = 9,
        
        grtoU2DR2L1 = 25,
    }
    
    /// <summary>
    /// These are the values GRPrintViewerClass.AddToolbarControl accepts; grtctSep is listed
    /// alongside the command items.
    /// </summary>
    [Guid("EEB33C85-D0C1-4D37-82B0-519DF2B3A120")]
    public enum GRToolControlType {
        
        grtctSep = 1,
        
        grtctPrint = 2,
        
        grtctPageSetup = 3,
        
        grtctPrinterSetup = 4,
        
        grtctExport = 5,
        
        grtctSaveDocument = 6,
        
        grtctSinglePage = 7,
        
        grtctMultiPage = 8,
        
        grtctZoomIn = 9,
        
        grtctZoomOut = 10,
        
        grtctZoomPercent = 11,
        
        grtctPriorPage = 12,
        
        grtctNextPage = 13,
        
        grtctCurPageNo = 14,
    }
    
    [Guid("B46455D8-7F29-4DF7-9CF8-56B3D8A9DECE")]
    public enum GRUnit {
        
        grmuCm = 1,
        
        grmuInch = 2,
    }
    
    [Guid("55DB78A0-8CFA-40AE-A444-3D91BE983048")]
    public enum GRViewerBorderStyle {
        
        grvbsFixed3D = 1,
        
        grvbsFixedSingle = 2,
        
        grvbsNone = 3,
    }
}
