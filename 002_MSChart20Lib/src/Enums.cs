/*
 * Declares the enumerations exchanged with the chart COM component. Each type carries a fixed Guid
 * that gives it its identity in the type library. Its members are plain int values that cross
 * interop as 32-bit integers. A few types (label components, mouse flags, stats, update flags,
 * font styles and effects, picture options) use distinct powers of two, so several members can be
 * ORed into one value without ambiguity. Types or members marked hidden stay fully usable from
 * code and are only left out of type-library browsing. Every trailing Count member equals one more
 * than the highest value listed before it.
 */
using System;
using System.Runtime.InteropServices;

namespace MSChart20Lib
{

	#region Enumerations

	/// <summary>
	/// These two OLE enums use the chOLE prefix instead of the Vt prefix used elsewhere. Drag has
	/// no "none" member, while drop puts None at 0.
	/// </summary>
	[Guid("D8898460-742F-11CF-8AEA-00AA00C00905")]
	public enum OLEDragConstants
	{
		chOLEDragManual = 0,
		chOLEDragAutomatic = 1,
	}

	[Guid("D8898461-742F-11CF-8AEA-00AA00C00905")]
	public enum OLEDropConstants
	{
		chOLEDropNone = 0,
		chOLEDropManual = 1,
		chOLEDropAutomatic = 2,
	}

	/// <summary>
	/// An uninitialized field of any enum holds 0, so here it reads as Degrees. The same rule makes
	/// the 0 member the effective default for every type in this file.
	/// </summary>
	[Guid("E76E7298-BD49-11D1-B137-0000F8753F5D")]
	public enum VtAngleUnits
	{
		VtAngleUnitsDegrees = 0,
		VtAngleUnitsRadians = 1,
		VtAngleUnitsGrads = 2,
	}

	[Guid("3A2B3708-BA0A-11D1-B137-0000F8753F5D")]
	public enum VtBorderStyle
	{
		VtBorderStyleNone = 0,
		VtBorderStyleFixedSingle = 1,
	}

	/// <summary>
	/// Count = 6 is one past DiagonalCross = 5, so it works as an upper bound when looping over the
	/// six hatch members.
	/// </summary>
	[Guid("B8CC5B9B-BD29-11D1-B137-0000F8753F5D")]
	public enum VtBrushHatches
	{
		VtBrushHatchHorizontal = 0,
		VtBrushHatchVertical = 1,
		VtBrushHatchDownDiagonal = 2,
		VtBrushHatchUpDiagonal = 3,
		VtBrushHatchCross = 4,
		VtBrushHatchDiagonalCross = 5,
		VtBrushHatchCount = 6,
	}

	[Guid("B8CC5B9A-BD29-11D1-B137-0000F8753F5D")]
	public enum VtBrushPatterns
	{
		VtBrushPattern94Percent = 0,
		VtBrushPattern88Percent = 1,
		VtBrushPattern75Percent = 2,
		VtBrushPattern50Percent = 3,
		VtBrushPattern25Percent = 4,
		VtBrushPatternBoldHorizontal = 5,
		VtBrushPatternBoldVertical = 6,
		VtBrushPatternBoldDownDiagonal = 7,
		VtBrushPatternBoldUpDiagonal = 8,
		VtBrushPatternChecks = 9,
		VtBrushPatternWeave = 10,
		VtBrushPatternHorizontal = 11,
		VtBrushPatternVertical = 12,
		VtBrushPatternDownDiagonal = 13,
		VtBrushPatternUpDiagonal = 14,
		VtBrushPatternGrid = 15,
		VtBrushPatternTrellis = 16,
		VtBrushPatternInvertedTrellis = 17,
		/// <summary>
		/// Unlike VtBrushHatchCount, this sentinel is hidden. At 18 it is one past InvertedTrellis
		/// = 17, so a loop from 0 while below Count visits every pattern.
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtBrushPatternCount = 18,
	}

	[Guid("B8CC5B99-BD29-11D1-B137-0000F8753F5D")]
	public enum VtBrushStyle
	{
		VtBrushStyleNull = 0,
		VtBrushStyleSolid = 1,
		VtBrushStylePattern = 2,
		VtBrushStyleHatched = 3,
	}

	/// <summary>
	/// None is numbered after the real axes rather than at 0. A default-initialized value therefore
	/// means the X axis, not "no axis".
	/// </summary>
	[Guid("C091D293-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChAxisId
	{
		VtChAxisIdX = 0,
		VtChAxisIdY = 1,
		VtChAxisIdY2 = 2,
		VtChAxisIdZ = 3,
		VtChAxisIdNone = 4,
	}

	[Guid("C091D297-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChAxisTickStyle
	{
		VtChAxisTickStyleNone = 0,
		VtChAxisTickStyleCenter = 1,
		VtChAxisTickStyleInside = 2,
		VtChAxisTickStyleOutside = 3,
	}

	/// <summary>
	/// Chart-type numbers do not line up with VtChSeriesType numbers. For example, 2 is 3dLine here
	/// but 3dHorizontalBar there, so casting one enum to the other changes the meaning. Hidden
	/// members below remain valid values that can be assigned and returned.
	/// </summary>
	[Guid("C091D289-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChChartType
	{
		VtChChartType3dBar = 0,
		VtChChartType2dBar = 1,
		VtChChartType3dLine = 2,
		VtChChartType2dLine = 3,
		VtChChartType3dArea = 4,
		VtChChartType2dArea = 5,
		VtChChartType3dStep = 6,
		VtChChartType2dStep = 7,
		VtChChartType3dCombination = 8,
		VtChChartType2dCombination = 9,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dHorizontalBar = 10,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType2dHorizontalBar = 11,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dClusteredBar = 12,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dPie = 13,
		VtChChartType2dPie = 14,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dDoughnut = 15,
		VtChChartType2dXY = 16,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType2dPolar = 17,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType2dRadar = 18,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType2dBubble = 19,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType2dHiLo = 20,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType2dGantt = 21,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dGantt = 22,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dSurface = 23,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType2dContour = 24,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dScatter = 25,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartType3dXYZ = 26,
		/// <summary>
		/// The hidden Count of 27 is one past 3dXYZ = 26.
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChChartTypeCount = 27,
	}

	/// <summary>
	/// The whole type is hidden, not just some of its members, along with the other contour,
	/// surface, date-interval and link-mode enums marked the same way.
	/// </summary>
	[Guid("C091D29C-BD43-11D1-B137-0000F8753F5D")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public enum VtChContourColorType
	{
		VtChContourColorTypeAutomatic = 0,
		VtChContourColorTypeGradient = 1,
		VtChContourColorTypeManual = 2,
	}

	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("C091D29D-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChContourDisplayType
	{
		VtChContourDisplayTypeCBands = 0,
		VtChContourDisplayTypeCLines = 1,
	}

	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("C091D294-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChDateIntervalType
	{
		VtChDateIntervalTypeNone = 0,
		VtChDateIntervalTypeDaily = 1,
		VtChDateIntervalTypeWeekly = 2,
		VtChDateIntervalTypeSemimonthly = 3,
		VtChDateIntervalTypeMonthly = 4,
		VtChDateIntervalTypeYearly = 5,
	}

	[Guid("C091D29B-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChDrawMode
	{
		VtChDrawModeDraw = 0,
		VtChDrawModeBlit = 1,
	}

	/// <summary>
	/// Values are single bits, so components combine by OR; for example, Value | Percent = 3 and
	/// Value | SeriesName = 5. No member is 0, so an empty combination has no name and prints as a
	/// bare number.
	/// </summary>
	[Guid("C091D28D-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChLabelComponent
	{
		VtChLabelComponentValue = 1,
		VtChLabelComponentPercent = 2,
		VtChLabelComponentSeriesName = 4,
		VtChLabelComponentPointName = 8,
	}

	[Guid("C091D28E-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChLabelLineStyle
	{
		VtChLabelLineStyleNone = 0,
		VtChLabelLineStyleStraight = 1,
		VtChLabelLineStyleBent = 2,
	}

	[Guid("C091D28F-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChLabelLocationType
	{
		VtChLabelLocationTypeNone = 0,
		VtChLabelLocationTypeAbovePoint = 1,
		VtChLabelLocationTypeBelowPoint = 2,
		VtChLabelLocationTypeCenter = 3,
		VtChLabelLocationTypeBase = 4,
		VtChLabelLocationTypeInside = 5,
		VtChLabelLocationTypeOutside = 6,
		VtChLabelLocationTypeLeft = 7,
		VtChLabelLocationTypeRight = 8,
	}

	/// <summary>
	/// Custom = 8 follows the eight fixed positions 0 through 7.
	/// </summary>
	[Guid("C091D28C-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChLocationType
	{
		VtChLocationTypeTopLeft = 0,
		VtChLocationTypeTop = 1,
		VtChLocationTypeTopRight = 2,
		VtChLocationTypeLeft = 3,
		VtChLocationTypeRight = 4,
		VtChLocationTypeBottomLeft = 5,
		VtChLocationTypeBottom = 6,
		VtChLocationTypeBottomRight = 7,
		VtChLocationTypeCustom = 8,
	}

	/// <summary>
	/// Only bits 4 and 8 are defined here, so Shift and Control held together give 12. The values 1
	/// and 2 have no member in this type.
	/// </summary>
	[Guid("C091D2A2-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChMouseFlag
	{
		VtChMouseFlagShiftKeyDown = 4,
		VtChMouseFlagControlKeyDown = 8,
	}

	/// <summary>
	/// Count = 14 is one past PointName = 13 and, unlike several other sentinels, is not hidden.
	/// </summary>
	[Guid("C091D28B-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChPartType
	{
		VtChPartTypeChart = 0,
		VtChPartTypeTitle = 1,
		VtChPartTypeFootnote = 2,
		VtChPartTypeLegend = 3,
		VtChPartTypePlot = 4,
		VtChPartTypeSeries = 5,
		VtChPartTypeSeriesLabel = 6,
		VtChPartTypePoint = 7,
		VtChPartTypePointLabel = 8,
		VtChPartTypeAxis = 9,
		VtChPartTypeAxisLabel = 10,
		VtChPartTypeAxisTitle = 11,
		VtChPartTypeSeriesName = 12,
		VtChPartTypePointName = 13,
		VtChPartTypeCount = 14,
	}

	/// <summary>
	/// The three Max bases take 0 to 2 and the three Sum bases take 3 to 5, so each Sum member is
	/// its matching-scope Max member plus 3.
	/// </summary>
	[Guid("C091D296-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChPercentAxisBasis
	{
		VtChPercentAxisBasisMaxChart = 0,
		VtChPercentAxisBasisMaxRow = 1,
		VtChPercentAxisBasisMaxColumn = 2,
		VtChPercentAxisBasisSumChart = 3,
		VtChPercentAxisBasisSumRow = 4,
		VtChPercentAxisBasisSumColumn = 5,
	}

	[Guid("C091D291-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChPieWeightBasis
	{
		VtChPieWeightBasisNone = 0,
		VtChPieWeightBasisTotal = 1,
		VtChPieWeightBasisSeries = 2,
	}

	[Guid("C091D292-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChPieWeightStyle
	{
		VtChPieWeightStyleArea = 0,
		VtChPieWeightStyleDiameter = 1,
	}

	/// <summary>
	/// Linear is 0, so a scale that is never set reads as linear rather than logarithmic or
	/// percent.
	/// </summary>
	[Guid("C091D295-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChScaleType
	{
		VtChScaleTypeLinear = 0,
		VtChScaleTypeLogarithmic = 1,
		VtChScaleTypePercent = 2,
	}

	/// <summary>
	/// Two negative values sit below the real types: Varies at -2 is hidden, and Default at -1 is
	/// visible.
	/// </summary>
	[Guid("C091D28A-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChSeriesType
	{
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesTypeVaries = -2,
		VtChSeriesTypeDefault = -1,
		VtChSeriesType3dBar = 0,
		VtChSeriesType2dBar = 1,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dHorizontalBar = 2,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dHorizontalBar = 3,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dClusteredBar = 4,
		VtChSeriesType3dLine = 5,
		VtChSeriesType2dLine = 6,
		VtChSeriesType3dArea = 7,
		VtChSeriesType2dArea = 8,
		VtChSeriesType3dStep = 9,
		VtChSeriesType2dStep = 10,
		VtChSeriesType2dXY = 11,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dPolar = 12,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dRadarLine = 13,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dRadarArea = 14,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dBubble = 15,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dHiLo = 16,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dHLC = 17,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dHLCRight = 18,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dOHLC = 19,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dOHLCBar = 20,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dGantt = 21,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dGantt = 22,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dPie = 23,
		VtChSeriesType2dPie = 24,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dDoughnut = 25,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dDates = 26,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dBarHiLo = 27,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dBarHiLo = 28,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dHorizontalBarHiLo = 29,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dHorizontalBarHiLo = 30,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dClusteredBarHiLo = 31,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dSurface = 32,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType2dContour = 33,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesType3dXYZ = 34,
		/// <summary>
		/// Count = 35 is one past 3dXYZ = 34; it counts only the non-negative members and leaves
		/// out Varies and Default.
		/// </summary>
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtChSeriesTypeCount = 35,
	}

	[Guid("C091D29A-BD43-11D1-B137-0000F8753F5D")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public enum VtChSsLinkMode
	{
		VtChSsLinkModeOff = 0,
		VtChSsLinkModeOn = 1,
		VtChSsLinkModeAutoParse = 2,
	}

	/// <summary>
	/// Each statistic is a separate bit, so Minimum | Maximum | Mean = 7, and adding Regression
	/// gives 23.
	/// </summary>
	[Guid("C091D298-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChStats
	{
		VtChStatsMinimum = 1,
		VtChStatsMaximum = 2,
		VtChStatsMean = 4,
		VtChStatsStddev = 8,
		VtChStatsRegression = 16,
	}

	[Guid("C091D290-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChSubPlotLabelLocationType
	{
		VtChSubPlotLabelLocationTypeNone = 0,
		VtChSubPlotLabelLocationTypeAbove = 1,
		VtChSubPlotLabelLocationTypeBelow = 2,
		VtChSubPlotLabelLocationTypeCenter = 3,
	}

	[Guid("C091D29E-BD43-11D1-B137-0000F8753F5D")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public enum VtChSurfaceBaseType
	{
		VtChSurfaceBaseTypePedestal = 0,
		VtChSurfaceBaseTypeStandard = 1,
		VtChSurfaceBaseTypeStandardWithCBands = 2,
		VtChSurfaceBaseTypeStandardWithCLines = 3,
	}

	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("C091D29F-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChSurfaceDisplayType
	{
		VtChSurfaceDisplayTypeNone = 0,
		VtChSurfaceDisplayTypeCBands = 1,
		VtChSurfaceDisplayTypeCLines = 2,
		VtChSurfaceDisplayTypeSolid = 3,
		VtChSurfaceDisplayTypeSolidWithCLines = 4,
	}

	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("C091D2A0-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChSurfaceProjectionType
	{
		VtChSurfaceProjectionTypeNone = 0,
		VtChSurfaceProjectionTypeCBands = 1,
		VtChSurfaceProjectionTypeCLines = 2,
	}

	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("C091D2A1-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChSurfaceWireframeType
	{
		VtChSurfaceWireframeTypeNone = 0,
		VtChSurfaceWireframeTypeMajor = 1,
		VtChSurfaceWireframeTypeMajorAndMinor = 2,
	}

	/// <summary>
	/// NoDisplay = 0 is the empty combination, and the other six members are single bits.
	/// DisplayPlot | LayoutPlot = 3, and all six together give 63.
	/// </summary>
	[Guid("C091D299-BD43-11D1-B137-0000F8753F5D")]
	public enum VtChUpdateFlags
	{
		VtChNoDisplay = 0,
		VtChDisplayPlot = 1,
		VtChLayoutPlot = 2,
		VtChDisplayLegend = 4,
		VtChLayoutLegend = 8,
		VtChLayoutSeries = 16,
		VtChPositionSection = 32,
	}

	[Guid("B8CC5BA9-BD29-11D1-B137-0000F8753F5D")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public enum VtDcType
	{
		VtDcTypeNull = 0,
		VtDcTypeDisplay = 1,
		VtDcTypePrinter = 2,
		VtDcTypeMetafile = 3,
	}

	/// <summary>
	/// Gradient is hidden while Null and Brush are visible; Null is the 0 default.
	/// </summary>
	[Guid("B8CC5BA5-BD29-11D1-B137-0000F8753F5D")]
	public enum VtFillStyle
	{
		VtFillStyleNull = 0,
		VtFillStyleBrush = 1,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		VtFillStyleGradient = 2,
	}

	/// <summary>
	/// These bits, 256 and 512, do not overlap VtFontStyle's 1, 2 and 4. OR-ing a style with an
	/// effect keeps both readable, for example Bold | Underline = 513.
	/// </summary>
	[Guid("B8CC5B98-BD29-11D1-B137-0000F8753F5D")]
	public enum VtFontEffect
	{
		VtFontEffectStrikeThrough = 256,
		VtFontEffectUnderline = 512,
	}

	/// <summary>
	/// There is no 0 member, so an unset value has no name and prints as a bare number.
	/// </summary>
	[Guid("B8CC5B97-BD29-11D1-B137-0000F8753F5D")]
	public enum VtFontStyle
	{
		VtFontStyleBold = 1,
		VtFontStyleItalic = 2,
		VtFontStyleOutline = 4,
	}

	[Guid("B8CC5BA0-BD29-11D1-B137-0000F8753F5D")]
	public enum VtFrameStyle
	{
		VtFrameStyleNull = 0,
		VtFrameStyleSingleLine = 1,
		VtFrameStyleDoubleLine = 2,
		VtFrameStyleThickInner = 3,
		VtFrameStyleThickOuter = 4,
	}

	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("B8CC5BA4-BD29-11D1-B137-0000F8753F5D")]
	public enum VtGradientStyle
	{
		VtGradientStyleHorizontal = 0,
		VtGradientStyleVertical = 1,
		VtGradientStyleRectangle = 2,
		VtGradientStyleOval = 3,
	}

	[Guid("E76E7294-BD49-11D1-B137-0000F8753F5D")]
	public enum VtHorizontalAlignment
	{
		VtHorizontalAlignmentLeft = 0,
		VtHorizontalAlignmentRight = 1,
		VtHorizontalAlignmentCenter = 2,
		VtHorizontalAlignmentFill = 3,
		VtHorizontalAlignmentFlush = 4,
	}

	/// <summary>
	/// Null is 15, the last real value, not 0, so a default-initialized marker is Dash. Count = 16
	/// is one past Null.
	/// </summary>
	[Guid("B8CC5BA6-BD29-11D1-B137-0000F8753F5D")]
	public enum VtMarkerStyle
	{
		VtMarkerStyleDash = 0,
		VtMarkerStylePlus = 1,
		VtMarkerStyleX = 2,
		VtMarkerStyleStar = 3,
		VtMarkerStyleCircle = 4,
		VtMarkerStyleSquare = 5,
		VtMarkerStyleDiamond = 6,
		VtMarkerStyleUpTriangle = 7,
		VtMarkerStyleDownTriangle = 8,
		VtMarkerStyleFilledCircle = 9,
		VtMarkerStyleFilledSquare = 10,
		VtMarkerStyleFilledDiamond = 11,
		VtMarkerStyleFilledUpTriangle = 12,
		VtMarkerStyleFilledDownTriangle = 13,
		VtMarkerStyle3dBall = 14,
		VtMarkerStyleNull = 15,
		VtMarkerStyleCount = 16,
	}

	/// <summary>
	/// Default = 0 is separate from Arrow = 1, so an unset pointer reads as Default.
	/// </summary>
	[Guid("3A2B3709-BA0A-11D1-B137-0000F8753F5D")]
	public enum VtMousePointer
	{
		VtMousePointerDefault = 0,
		VtMousePointerArrow = 1,
		VtMousePointerCross = 2,
		VtMousePointerIbeam = 3,
		VtMousePointerIcon = 4,
		VtMousePointerSize = 5,
		VtMousePointerSizeNESW = 6,
		VtMousePointerSizeNS = 7,
		VtMousePointerSizeNWSE = 8,
		VtMousePointerSizeWE = 9,
		VtMousePointerUpArrow = 10,
		VtMousePointerHourGlass = 11,
		VtMousePointerNoDrop = 12,
		VtMousePointerArrowHourGlass = 13,
		VtMousePointerArrowQuestion = 14,
		VtMousePointerSizeAll = 15,
	}

	[Guid("E76E7296-BD49-11D1-B137-0000F8753F5D")]
	public enum VtOrientation
	{
		VtOrientationHorizontal = 0,
		VtOrientationVertical = 1,
		VtOrientationUp = 2,
		VtOrientationDown = 3,
	}

	[Guid("B8CC5B9F-BD29-11D1-B137-0000F8753F5D")]
	public enum VtPenCap
	{
		VtPenCapButt = 0,
		VtPenCapRound = 1,
		VtPenCapSquare = 2,
	}

	[Guid("B8CC5B9E-BD29-11D1-B137-0000F8753F5D")]
	public enum VtPenJoin
	{
		VtPenJoinMiter = 0,
		VtPenJoinRound = 1,
		VtPenJoinBevel = 2,
	}

	[Guid("B8CC5B9D-BD29-11D1-B137-0000F8753F5D")]
	public enum VtPenStyle
	{
		VtPenStyleNull = 0,
		VtPenStyleSolid = 1,
		VtPenStyleDashed = 2,
		VtPenStyleDotted = 3,
		VtPenStyleDashDot = 4,
		VtPenStyleDashDotDot = 5,
		VtPenStyleDitted = 6,
		VtPenStyleDashDit = 7,
		VtPenStyleDashDitDit = 8,
		VtPenStyleNative = 9,
	}

	[Guid("B8CC5BA3-BD29-11D1-B137-0000F8753F5D")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public enum VtPictureMapType
	{
		VtPictureMapTypeActual = 0,
		VtPictureMapTypeFitted = 1,
		VtPictureMapTypeStretched = 2,
		VtPictureMapTypeTiled = 3,
		VtPictureMapTypeCropFitted = 4,
		VtPictureMapTypeHorizontalTile = 5,
		VtPictureMapTypeVerticalTile = 6,
	}

	/// <summary>
	/// The two options are single bits, 1 and 2, so both together give 3. The type is hidden like
	/// the picture map type above it.
	/// </summary>
	[Guid("B8CC5BA2-BD29-11D1-B137-0000F8753F5D")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public enum VtPictureOption
	{
		VtPictureOptionNoSizeHeader = 1,
		VtPictureOptionTextAsCurves = 2,
	}

	#endregion

}
