/*
 * Lists the chart control's events in a form .NET code can subscribe to with ordinary event
 * syntax. They cover raw mouse and keyboard input, Click and DblClick, DonePainting, groups of
 * Updated, Activated and Selected notifications for the chart's elements, and OLE drag-and-drop.
 * The ComEventInterface attribute ties the interface to the _DMSChartEvents source interface and
 * to _DMSChartEvents_EventProvider. The runtime uses that provider to carry out each subscription.
 * ComVisible(false) keeps this interface itself hidden from COM clients.
 */
namespace MSChart20Lib
{
    /// <summary>
    /// The events of the chart control, as its event provider offers them: each add or remove
    /// advises or unadvises a sink on the control's _DMSChartEvents connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterface(typeof(_DMSChartEvents), typeof(_DMSChartEvents_EventProvider))]
    [System.Runtime.InteropServices.ComVisible(false)]
    public interface _DMSChartEvents_Event
    {
        /// <summary>
        /// Each event has its own delegate type, named after the event, so a handler must match
        /// that delegate's signature.
        /// </summary>
        event _DMSChartEvents_MouseUpEventHandler MouseUp;
        event _DMSChartEvents_MouseMoveEventHandler MouseMove;
        event _DMSChartEvents_MouseDownEventHandler MouseDown;
        event _DMSChartEvents_KeyUpEventHandler KeyUp;
        event _DMSChartEvents_KeyPressEventHandler KeyPress;
        event _DMSChartEvents_KeyDownEventHandler KeyDown;
        event _DMSChartEvents_DblClickEventHandler DblClick;
        event _DMSChartEvents_ClickEventHandler Click;
        event _DMSChartEvents_DonePaintingEventHandler DonePainting;
        /// <summary>
        /// The Updated group names the same eleven chart elements as the Activated and Selected
        /// groups, plus DataUpdated, but in a different order.
        /// </summary>
        event _DMSChartEvents_DataUpdatedEventHandler DataUpdated;
        event _DMSChartEvents_TitleUpdatedEventHandler TitleUpdated;
        event _DMSChartEvents_SeriesUpdatedEventHandler SeriesUpdated;
        event _DMSChartEvents_PointLabelUpdatedEventHandler PointLabelUpdated;
        event _DMSChartEvents_PointUpdatedEventHandler PointUpdated;
        event _DMSChartEvents_PlotUpdatedEventHandler PlotUpdated;
        event _DMSChartEvents_LegendUpdatedEventHandler LegendUpdated;
        event _DMSChartEvents_FootnoteUpdatedEventHandler FootnoteUpdated;
        event _DMSChartEvents_ChartUpdatedEventHandler ChartUpdated;
        event _DMSChartEvents_AxisTitleUpdatedEventHandler AxisTitleUpdated;
        event _DMSChartEvents_AxisLabelUpdatedEventHandler AxisLabelUpdated;
        event _DMSChartEvents_AxisUpdatedEventHandler AxisUpdated;
        /// <summary>
        /// SeriesActivated through ChartActivated and SeriesSelected through ChartSelected list the
        /// same eleven elements in the same order: series, point label, point, axis title, axis
        /// label, axis, plot, legend, footnote, title and chart.
        /// </summary>
        event _DMSChartEvents_SeriesActivatedEventHandler SeriesActivated;
        event _DMSChartEvents_PointLabelActivatedEventHandler PointLabelActivated;
        event _DMSChartEvents_PointActivatedEventHandler PointActivated;
        event _DMSChartEvents_AxisTitleActivatedEventHandler AxisTitleActivated;
        event _DMSChartEvents_AxisLabelActivatedEventHandler AxisLabelActivated;
        event _DMSChartEvents_AxisActivatedEventHandler AxisActivated;
        event _DMSChartEvents_PlotActivatedEventHandler PlotActivated;
        event _DMSChartEvents_LegendActivatedEventHandler LegendActivated;
        event _DMSChartEvents_FootnoteActivatedEventHandler FootnoteActivated;
        event _DMSChartEvents_TitleActivatedEventHandler TitleActivated;
        event _DMSChartEvents_ChartActivatedEventHandler ChartActivated;
        event _DMSChartEvents_SeriesSelectedEventHandler SeriesSelected;
        event _DMSChartEvents_PointLabelSelectedEventHandler PointLabelSelected;
        event _DMSChartEvents_PointSelectedEventHandler PointSelected;
        event _DMSChartEvents_AxisTitleSelectedEventHandler AxisTitleSelected;
        event _DMSChartEvents_AxisLabelSelectedEventHandler AxisLabelSelected;
        event _DMSChartEvents_AxisSelectedEventHandler AxisSelected;
        event _DMSChartEvents_PlotSelectedEventHandler PlotSelected;
        event _DMSChartEvents_LegendSelectedEventHandler LegendSelected;
        event _DMSChartEvents_FootnoteSelectedEventHandler FootnoteSelected;
        event _DMSChartEvents_TitleSelectedEventHandler TitleSelected;
        event _DMSChartEvents_ChartSelectedEventHandler ChartSelected;
        /// <summary>
        /// The last six events are OLE drag-and-drop notifications. Start drag, set data, give
        /// feedback and complete drag concern the control as drag source, while drag over and drag
        /// drop concern it as drop target.
        /// </summary>
        event _DMSChartEvents_OLEDragDropEventHandler OLEDragDrop;
        event _DMSChartEvents_OLEDragOverEventHandler OLEDragOver;
        event _DMSChartEvents_OLECompleteDragEventHandler OLECompleteDrag;
        event _DMSChartEvents_OLESetDataEventHandler OLESetData;
        event _DMSChartEvents_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        event _DMSChartEvents_OLEStartDragEventHandler OLEStartDrag;
    }
}
