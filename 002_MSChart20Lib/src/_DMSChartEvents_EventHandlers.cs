/*
 * Declares the delegate types that managed handlers must match, one for each chart event, and
 * ComVisible(false) hides every one of them from COM. The parameters fall into a few patterns.
 * Selection and activation handlers take their indices and MouseFlags by [In] ref and return
 * Cancel through an out parameter. Update handlers take updateFlags by [In] ref. Mouse and click
 * handlers take plain values or nothing, and the OLE drag handlers take every parameter by [In,
 * Out] ref.
 */
namespace MSChart20Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The label is named by four indices: axis ID, axis index, label set and label. Cancel is an
    /// out parameter, so every handler of this type must assign it before returning, even when it
    /// has nothing to cancel.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_AxisLabelSelectedEventHandler([In] ref short axisID, [In] ref short AxisIndex, [In] ref short labelSetIndex, [In] ref short LabelIndex, [In] ref short MouseFlags, out short Cancel);

    /// <summary>
    /// Update handlers get no Cancel parameter; updateFlags arrives by [In] ref just like the
    /// indices.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_AxisLabelUpdatedEventHandler([In] ref short axisID, [In] ref short AxisIndex, [In] ref short labelSetIndex, [In] ref short LabelIndex, [In] ref short updateFlags);

    /// <summary>
    /// This has the same shape as AxisTitleSelected and AxisTitleActivated: the axis is named by
    /// axisID plus AxisIndex, and the handler answers only through Cancel.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_AxisSelectedEventHandler([In] ref short axisID, [In] ref short AxisIndex, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_AxisTitleActivatedEventHandler([In] ref short axisID, [In] ref short AxisIndex, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_AxisTitleSelectedEventHandler([In] ref short axisID, [In] ref short AxisIndex, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_AxisTitleUpdatedEventHandler([In] ref short axisID, [In] ref short AxisIndex, [In] ref short updateFlags);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_AxisUpdatedEventHandler([In] ref short axisID, [In] ref short AxisIndex, [In] ref short updateFlags);

    /// <summary>
    /// Chart, footnote, legend, plot and title events need no indices, so their Activated and
    /// Selected handlers carry only MouseFlags and Cancel.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_ChartActivatedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_ChartSelectedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_ChartUpdatedEventHandler([In] ref short updateFlags);

    /// <summary>
    /// Click, DblClick and DonePainting handlers take no arguments, so they can only observe that
    /// the event happened.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_ClickEventHandler();

    /// <summary>
    /// The data cell is named by Row and Column and its label by labelRow, labelColumn and
    /// labelSetIndex, all shorts, followed by updateFlags.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_DataUpdatedEventHandler([In] ref short Row, [In] ref short Column, [In] ref short labelRow, [In] ref short labelColumn, [In] ref short labelSetIndex, [In] ref short updateFlags);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void _DMSChartEvents_DonePaintingEventHandler();

    [ComVisible(false)]
    public delegate void _DMSChartEvents_FootnoteActivatedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_FootnoteSelectedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_FootnoteUpdatedEventHandler([In] ref short updateFlags);

    /// <summary>
    /// KeyCode is passed by ref but Shift by value, the same split that KeyUp uses.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_KeyDownEventHandler([In] ref short KeyCode, [In] short Shift);

    /// <summary>
    /// KeyAscii is the only argument, a short passed by [In] ref, so a handler needs a cast to turn
    /// it into a char.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_KeyPressEventHandler([In] ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_KeyUpEventHandler([In] ref short KeyCode, [In] short Shift);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_LegendActivatedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_LegendSelectedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_LegendUpdatedEventHandler([In] ref short updateFlags);

    /// <summary>
    /// Button and Shift are plain values, and X and Y are ints marked with the stdole
    /// pixel-position aliases, so the coordinates are whole pixels. The OLE drag handlers use float
    /// X and Y instead.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_MouseDownEventHandler([In] short Button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_MouseMoveEventHandler([In] short Button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_MouseUpEventHandler([In] short Button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    /// <summary>
    /// Effect is passed [In, Out] by ref, so a handler's change to it is marshaled back to the
    /// caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_OLECompleteDragEventHandler([In, Out] ref int Effect);

    /// <summary>
    /// Data is marshaled as a COM interface pointer typed as DataObject. All six parameters are
    /// [In, Out] ref, so a drop handler can rewrite Effect as well as read the position and
    /// buttons.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_OLEDragDropEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref DataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

    /// <summary>
    /// This takes the same parameters as OLEDragDrop plus State, which is also [In, Out] ref.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref DataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);

    /// <summary>
    /// DefaultCursors is a bool passed [In, Out] by ref alongside Effect.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_OLEGiveFeedbackEventHandler([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);

    /// <summary>
    /// DataFormat is a short passed [In, Out] by ref beside the interface-marshaled Data.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_OLESetDataEventHandler([In, MarshalAs(UnmanagedType.Interface), Out] ref DataObject Data, [In, Out] ref short DataFormat);

    /// <summary>
    /// AllowedEffects is [In, Out] ref, so a handler can change the set of effects handed back when
    /// a drag starts.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref DataObject Data, [In, Out] ref int AllowedEffects);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PlotActivatedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PlotSelectedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PlotUpdatedEventHandler([In] ref short updateFlags);

    /// <summary>
    /// Point events name the point by Series and DataPoint; the PointLabel handlers below use the
    /// same pair.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_PointActivatedEventHandler([In] ref short Series, [In] ref short DataPoint, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PointLabelActivatedEventHandler([In] ref short Series, [In] ref short DataPoint, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PointLabelSelectedEventHandler([In] ref short Series, [In] ref short DataPoint, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PointLabelUpdatedEventHandler([In] ref short Series, [In] ref short DataPoint, [In] ref short updateFlags);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PointSelectedEventHandler([In] ref short Series, [In] ref short DataPoint, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_PointUpdatedEventHandler([In] ref short Series, [In] ref short DataPoint, [In] ref short updateFlags);

    /// <summary>
    /// Series events carry only the Series index, ahead of MouseFlags or updateFlags.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DMSChartEvents_SeriesActivatedEventHandler([In] ref short Series, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_SeriesSelectedEventHandler([In] ref short Series, [In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_SeriesUpdatedEventHandler([In] ref short Series, [In] ref short updateFlags);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_TitleActivatedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_TitleSelectedEventHandler([In] ref short MouseFlags, out short Cancel);

    [ComVisible(false)]
    public delegate void _DMSChartEvents_TitleUpdatedEventHandler([In] ref short updateFlags);
}
