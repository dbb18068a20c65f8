' Stand-in for BricsCAD: the automation enums the program names, with the values of the CAD type library.
Namespace BricscadDb

    Public Enum AcActiveSpace
        acPaperSpace = 0
        acModelSpace = 1
    End Enum

    Public Enum AcAlignment
        acAlignmentLeft = 0
        acAlignmentCenter = 1
        acAlignmentRight = 2
        acAlignmentAligned = 3
        acAlignmentMiddle = 4
        acAlignmentFit = 5
        acAlignmentTopLeft = 6
        acAlignmentTopCenter = 7
        acAlignmentTopRight = 8
        acAlignmentMiddleLeft = 9
        acAlignmentMiddleCenter = 10
        acAlignmentMiddleRight = 11
        acAlignmentBottomLeft = 12
        acAlignmentBottomCenter = 13
        acAlignmentBottomRight = 14
    End Enum

    Public Enum AcAttachmentPoint
        acAttachmentPointTopLeft = 1
        acAttachmentPointTopCenter = 2
        acAttachmentPointTopRight = 3
        acAttachmentPointMiddleLeft = 4
        acAttachmentPointMiddleCenter = 5
        acAttachmentPointMiddleRight = 6
        acAttachmentPointBottomLeft = 7
        acAttachmentPointBottomCenter = 8
        acAttachmentPointBottomRight = 9
    End Enum

    Public Enum AcBlockConnectionType
        acConnectExtents = 0
        acConnectBase = 1
    End Enum

    Public Enum AcBooleanType
        acUnion = 0
        acIntersection = 1
        acSubtraction = 2
    End Enum

    Public Enum AcCellAlignment
        acTopLeft = 1
        acTopCenter = 2
        acTopRight = 3
        acMiddleLeft = 4
        acMiddleCenter = 5
        acMiddleRight = 6
        acBottomLeft = 7
        acBottomCenter = 8
        acBottomRight = 9
    End Enum

    Public Enum AcColor
        acByBlock = 0
        acRed = 1
        acYellow = 2
        acGreen = 3
        acCyan = 4
        acBlue = 5
        acMagenta = 6
        acWhite = 7
        acByLayer = 256
    End Enum

    Public Enum AcCoordinateSystem
        acWorld = 0
        acUCS = 1
        acDisplayDCS = 2
        acPaperSpaceDCS = 3
        acOCS = 4
    End Enum

    ''' <summary>
    ''' Only some arrowheads are named here; the numbers skipped, such as 2, 4 to 7 or 14 to 18, are
    ''' arrowheads in BricsCAD too and would reach this enum only as bare numbers.
    ''' </summary>
    Public Enum AcDimArrowheadType
        acArrowDefault = 0
        acArrowClosedBlank = 1
        acArrowDot = 3
        acArrowOrigin2 = 8
        acArrowDotSmall = 11
        acArrowDotBlank = 12
        acArrowSmall = 13
        acArrowNone = 19
    End Enum

    Public Enum AcDimHorizontalJustification
        acHorzCentered = 0
        acFirstExtensionLine = 1
        acSecondExtensionLine = 2
        acOverFirstExtension = 3
        acOverSecondExtension = 4
    End Enum

    Public Enum AcDrawingAreaSCMDefault
        acRepeatLastCommand = 0
        acSCM = 1
    End Enum

    Public Enum AcExtendOption
        acExtendNone = 0
        acExtendThisEntity = 1
        acExtendOtherEntity = 2
        acExtendBoth = 3
    End Enum

    Public Enum AcHelixTwistType
        acCCW = 0
        acCW = 1
    End Enum

    ''' <summary>
    ''' Only some lineweights are named here; BricsCAD's enum also names the weights in between,
    ''' such as 0 or 30, which this enum can hold only as unnamed numbers.
    ''' </summary>
    Public Enum AcLineWeight
        acLnWtByLwDefault = -3
        acLnWtByBlock = -2
        acLnWtByLayer = -1
        acLnWt009 = 9
        acLnWt013 = 13
        acLnWt018 = 18
        acLnWt025 = 25
        acLnWt035 = 35
        acLnWt050 = 50
        acLnWt070 = 70
        acLnWt100 = 100
        acLnWt140 = 140
        acLnWt200 = 200
    End Enum

    Public Enum AcMLeaderContentType
        acNoneContent = 0
        acBlockContent = 1
        acMTextContent = 2
    End Enum

    Public Enum AcPatternType
        acHatchPatternTypeUserDefined = 0
        acHatchPatternTypePreDefined = 1
        acHatchPatternTypeCustomDefined = 2
    End Enum

    Public Enum AcRegenType
        acActiveViewport = 0
        acAllViewports = 1
    End Enum

    Public Enum AcRowType
        acUnknownRow = 0
        acDataRow = 1
        acTitleRow = 2
        acHeaderRow = 4
    End Enum

    ''' <summary>
    ''' Only the 2018 DWG format is named; BricsCAD's enum also names older DWG and DXF formats.
    ''' </summary>
    Public Enum AcSaveAsType
        ac2018_dwg = 64
    End Enum

    Public Enum AcSelect
        acSelectionSetWindow = 0
        acSelectionSetCrossing = 1
        acSelectionSetFence = 2
        acSelectionSetPrevious = 3
        acSelectionSetLast = 4
        acSelectionSetAll = 5
        acSelectionSetWindowPolygon = 6
        acSelectionSetCrossingPolygon = 7
    End Enum

    Public Enum AcTextAttachmentDirection
        acAttachmentHorizontal = 0
        acAttachmentVertical = 1
    End Enum

    Public Enum AcTextAttachmentType
        acAttachmentTopOfTop = 0
        acAttachmentMiddleOfTop = 1
        acAttachmentBottomOfTop = 2
        acAttachmentBottomOfTopLine = 3
        acAttachmentMiddle = 4
        acAttachmentMiddleOfBottom = 5
        acAttachmentBottomOfBottom = 6
        acAttachmentBottomLine = 7
        acAttachmentAllLine = 8
    End Enum

    Public Enum AcVerticalTextAttachmentType
        acAttachmentCenter = 0
        acAttachmentLinedCenter = 1
    End Enum

    Public Enum AcWindowState
        acNorm = 1
        acMin = 2
        acMax = 3
    End Enum

End Namespace
