/*
 * Implements the _DMSChartEvents_Event interface on the provider explicitly, with one event per
 * chart notification. Each accessor passes the handler straight to the provider's add_ or remove_
 * method of the same name. Because these are explicit interface implementations, a subscriber
 * reaches them only through a reference typed as _DMSChartEvents_Event, where += or -= runs these
 * accessors. Nothing is stored here, so any change to how subscriptions are kept belongs in the
 * add_ and remove_ methods.
 */
namespace MSChart20Lib
{
    /// <summary>
    /// The _DMSChartEvents_Event interface that the provider implements, each event handed to
    /// the provider's add_ and remove_ method of the same name.
    /// </summary>
    internal sealed partial class _DMSChartEvents_EventProvider
    {
        /// <summary>
        /// For the mouse events, value is the delegate given to += or -= and is passed on
        /// unchanged. If a delegate type does not match the parameter of its add_ or remove_
        /// method, the build fails rather than the call.
        /// </summary>
        event _DMSChartEvents_MouseUpEventHandler _DMSChartEvents_Event.MouseUp { add { add_MouseUp(value); } remove { remove_MouseUp(value); } }
        event _DMSChartEvents_MouseMoveEventHandler _DMSChartEvents_Event.MouseMove { add { add_MouseMove(value); } remove { remove_MouseMove(value); } }
        event _DMSChartEvents_MouseDownEventHandler _DMSChartEvents_Event.MouseDown { add { add_MouseDown(value); } remove { remove_MouseDown(value); } }
        /// <summary>
        /// The key events forward in the same one-to-one way. KeyDown and KeyUp have the same
        /// parameter shape, but their delegate types are distinct, so one delegate instance cannot
        /// be added to both without building a new delegate from its method.
        /// </summary>
        event _DMSChartEvents_KeyUpEventHandler _DMSChartEvents_Event.KeyUp { add { add_KeyUp(value); } remove { remove_KeyUp(value); } }
        event _DMSChartEvents_KeyPressEventHandler _DMSChartEvents_Event.KeyPress { add { add_KeyPress(value); } remove { remove_KeyPress(value); } }
        event _DMSChartEvents_KeyDownEventHandler _DMSChartEvents_Event.KeyDown { add { add_KeyDown(value); } remove { remove_KeyDown(value); } }
        /// <summary>
        /// Click, DblClick and DonePainting take parameterless handlers, so a lambda such as ()
        /// =&gt; ... fits them directly.
        /// </summary>
        event _DMSChartEvents_DblClickEventHandler _DMSChartEvents_Event.DblClick { add { add_DblClick(value); } remove { remove_DblClick(value); } }
        event _DMSChartEvents_ClickEventHandler _DMSChartEvents_Event.Click { add { add_Click(value); } remove { remove_Click(value); } }
        event _DMSChartEvents_DonePaintingEventHandler _DMSChartEvents_Event.DonePainting { add { add_DonePainting(value); } remove { remove_DonePainting(value); } }
        /// <summary>
        /// The Updated events, from DataUpdated down to AxisUpdated, all forward alike. Each of
        /// their handler types carries updateFlags and no Cancel.
        /// </summary>
        event _DMSChartEvents_DataUpdatedEventHandler _DMSChartEvents_Event.DataUpdated { add { add_DataUpdated(value); } remove { remove_DataUpdated(value); } }
        event _DMSChartEvents_TitleUpdatedEventHandler _DMSChartEvents_Event.TitleUpdated { add { add_TitleUpdated(value); } remove { remove_TitleUpdated(value); } }
        event _DMSChartEvents_SeriesUpdatedEventHandler _DMSChartEvents_Event.SeriesUpdated { add { add_SeriesUpdated(value); } remove { remove_SeriesUpdated(value); } }
        event _DMSChartEvents_PointLabelUpdatedEventHandler _DMSChartEvents_Event.PointLabelUpdated { add { add_PointLabelUpdated(value); } remove { remove_PointLabelUpdated(value); } }
        event _DMSChartEvents_PointUpdatedEventHandler _DMSChartEvents_Event.PointUpdated { add { add_PointUpdated(value); } remove { remove_PointUpdated(value); } }
        event _DMSChartEvents_PlotUpdatedEventHandler _DMSChartEvents_Event.PlotUpdated { add { add_PlotUpdated(value); } remove { remove_PlotUpdated(value); } }
        event _DMSChartEvents_LegendUpdatedEventHandler _DMSChartEvents_Event.LegendUpdated { add { add_LegendUpdated(value); } remove { remove_LegendUpdated(value); } }
        event _DMSChartEvents_FootnoteUpdatedEventHandler _DMSChartEvents_Event.FootnoteUpdated { add { add_FootnoteUpdated(value); } remove { remove_FootnoteUpdated(value); } }
        event _DMSChartEvents_ChartUpdatedEventHandler _DMSChartEvents_Event.ChartUpdated { add { add_ChartUpdated(value); } remove { remove_ChartUpdated(value); } }
        event _DMSChartEvents_AxisTitleUpdatedEventHandler _DMSChartEvents_Event.AxisTitleUpdated { add { add_AxisTitleUpdated(value); } remove { remove_AxisTitleUpdated(value); } }
        event _DMSChartEvents_AxisLabelUpdatedEventHandler _DMSChartEvents_Event.AxisLabelUpdated { add { add_AxisLabelUpdated(value); } remove { remove_AxisLabelUpdated(value); } }
        event _DMSChartEvents_AxisUpdatedEventHandler _DMSChartEvents_Event.AxisUpdated { add { add_AxisUpdated(value); } remove { remove_AxisUpdated(value); } }
        /// <summary>
        /// The Activated events run from SeriesActivated through ChartActivated. Each handler type
        /// has an out Cancel, so a lambda added here must declare that parameter with out and
        /// assign it on every path.
        /// </summary>
        event _DMSChartEvents_SeriesActivatedEventHandler _DMSChartEvents_Event.SeriesActivated { add { add_SeriesActivated(value); } remove { remove_SeriesActivated(value); } }
        event _DMSChartEvents_PointLabelActivatedEventHandler _DMSChartEvents_Event.PointLabelActivated { add { add_PointLabelActivated(value); } remove { remove_PointLabelActivated(value); } }
        event _DMSChartEvents_PointActivatedEventHandler _DMSChartEvents_Event.PointActivated { add { add_PointActivated(value); } remove { remove_PointActivated(value); } }
        event _DMSChartEvents_AxisTitleActivatedEventHandler _DMSChartEvents_Event.AxisTitleActivated { add { add_AxisTitleActivated(value); } remove { remove_AxisTitleActivated(value); } }
        /// <summary>
        /// AxisLabelActivated forwards like its neighbours; its handler's parameters mirror those
        /// of AxisLabelSelected further down.
        /// </summary>
        event _DMSChartEvents_AxisLabelActivatedEventHandler _DMSChartEvents_Event.AxisLabelActivated { add { add_AxisLabelActivated(value); } remove { remove_AxisLabelActivated(value); } }
        event _DMSChartEvents_AxisActivatedEventHandler _DMSChartEvents_Event.AxisActivated { add { add_AxisActivated(value); } remove { remove_AxisActivated(value); } }
        event _DMSChartEvents_PlotActivatedEventHandler _DMSChartEvents_Event.PlotActivated { add { add_PlotActivated(value); } remove { remove_PlotActivated(value); } }
        event _DMSChartEvents_LegendActivatedEventHandler _DMSChartEvents_Event.LegendActivated { add { add_LegendActivated(value); } remove { remove_LegendActivated(value); } }
        event _DMSChartEvents_FootnoteActivatedEventHandler _DMSChartEvents_Event.FootnoteActivated { add { add_FootnoteActivated(value); } remove { remove_FootnoteActivated(value); } }
        event _DMSChartEvents_TitleActivatedEventHandler _DMSChartEvents_Event.TitleActivated { add { add_TitleActivated(value); } remove { remove_TitleActivated(value); } }
        event _DMSChartEvents_ChartActivatedEventHandler _DMSChartEvents_Event.ChartActivated { add { add_ChartActivated(value); } remove { remove_ChartActivated(value); } }
        /// <summary>
        /// The Selected events, from SeriesSelected through ChartSelected, mirror the Activated
        /// block event for event and follow the same Cancel rule.
        /// </summary>
        event _DMSChartEvents_SeriesSelectedEventHandler _DMSChartEvents_Event.SeriesSelected { add { add_SeriesSelected(value); } remove { remove_SeriesSelected(value); } }
        event _DMSChartEvents_PointLabelSelectedEventHandler _DMSChartEvents_Event.PointLabelSelected { add { add_PointLabelSelected(value); } remove { remove_PointLabelSelected(value); } }
        event _DMSChartEvents_PointSelectedEventHandler _DMSChartEvents_Event.PointSelected { add { add_PointSelected(value); } remove { remove_PointSelected(value); } }
        event _DMSChartEvents_AxisTitleSelectedEventHandler _DMSChartEvents_Event.AxisTitleSelected { add { add_AxisTitleSelected(value); } remove { remove_AxisTitleSelected(value); } }
        event _DMSChartEvents_AxisLabelSelectedEventHandler _DMSChartEvents_Event.AxisLabelSelected { add { add_AxisLabelSelected(value); } remove { remove_AxisLabelSelected(value); } }
        event _DMSChartEvents_AxisSelectedEventHandler _DMSChartEvents_Event.AxisSelected { add { add_AxisSelected(value); } remove { remove_AxisSelected(value); } }
        event _DMSChartEvents_PlotSelectedEventHandler _DMSChartEvents_Event.PlotSelected { add { add_PlotSelected(value); } remove { remove_PlotSelected(value); } }
        event _DMSChartEvents_LegendSelectedEventHandler _DMSChartEvents_Event.LegendSelected { add { add_LegendSelected(value); } remove { remove_LegendSelected(value); } }
        event _DMSChartEvents_FootnoteSelectedEventHandler _DMSChartEvents_Event.FootnoteSelected { add { add_FootnoteSelected(value); } remove { remove_FootnoteSelected(value); } }
        event _DMSChartEvents_TitleSelectedEventHandler _DMSChartEvents_Event.TitleSelected { add { add_TitleSelected(value); } remove { remove_TitleSelected(value); } }
        event _DMSChartEvents_ChartSelectedEventHandler _DMSChartEvents_Event.ChartSelected { add { add_ChartSelected(value); } remove { remove_ChartSelected(value); } }
        /// <summary>
        /// The OLE drag-and-drop events take handlers whose parameters are [In, Out] ref, so a
        /// lambda added here must declare its parameters with ref.
        /// </summary>
        event _DMSChartEvents_OLEDragDropEventHandler _DMSChartEvents_Event.OLEDragDrop { add { add_OLEDragDrop(value); } remove { remove_OLEDragDrop(value); } }
        event _DMSChartEvents_OLEDragOverEventHandler _DMSChartEvents_Event.OLEDragOver { add { add_OLEDragOver(value); } remove { remove_OLEDragOver(value); } }
        event _DMSChartEvents_OLECompleteDragEventHandler _DMSChartEvents_Event.OLECompleteDrag { add { add_OLECompleteDrag(value); } remove { remove_OLECompleteDrag(value); } }
        event _DMSChartEvents_OLESetDataEventHandler _DMSChartEvents_Event.OLESetData { add { add_OLESetData(value); } remove { remove_OLESetData(value); } }
        event _DMSChartEvents_OLEGiveFeedbackEventHandler _DMSChartEvents_Event.OLEGiveFeedback { add { add_OLEGiveFeedback(value); } remove { remove_OLEGiveFeedback(value); } }
        /// <summary>
        /// OLEStartDrag is the last forwarded event. An event added to the interface needs a
        /// matching line here and an add_/remove_ pair, or the class stops implementing the
        /// interface and the build fails.
        /// </summary>
        event _DMSChartEvents_OLEStartDragEventHandler _DMSChartEvents_Event.OLEStartDrag { add { add_OLEStartDrag(value); } remove { remove_OLEStartDrag(value); } }
    }
}
