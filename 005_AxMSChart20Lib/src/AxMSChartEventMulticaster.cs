/*
 * Turns each callback of the chart library's _DMSChartEvents interface into a .NET event on the
 * owning AxMSChart. Every method follows the same path. It packs the incoming arguments into a
 * matching event object, or a plain EventArgs when there are none. It passes that object to the
 * parent's matching RaiseOn method, with the parent as sender. Then it copies the event object's
 * fields back into any ref and out parameters, so values changed by handlers reach the caller. The
 * only shared state is the parent reference fixed at construction, which every method
 * dereferences.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;

namespace AxMSChart20Lib {
	/// <summary>
	/// Every callback is virtual, so a subclass can intercept or replace the forwarding of a single
	/// event while inheriting the rest unchanged.
	/// </summary>
	public class AxMSChartEventMulticaster : MSChart20Lib._DMSChartEvents {
		/// <summary>
		/// Receives every forwarded event and is also the sender handlers see; it is assigned only
		/// in the constructor and must be non-null before any callback arrives.
		/// </summary>
		private AxMSChart parent;

        /// <summary>
        /// Binds this sink to one control; nothing here checks the argument, so a null parent
        /// surfaces later as an exception inside the first callback.
        /// </summary>
        public AxMSChartEventMulticaster(AxMSChart parent) {
		    this.parent = parent;
		}

        #region _DMSChartEvents Members

        /// <summary>
        /// Mouse arguments arrive by value, so nothing is copied back. Handlers can read the
        /// button, shift state and coordinates, but edits they make to the event object never reach
        /// the caller.
        /// </summary>
        public virtual void MouseUp(short button, short shift, 
            int x, int y) {
            _DMSChartEvents_MouseUpEvent mouseUpEvent = 
                new _DMSChartEvents_MouseUpEvent(button,shift,
                x,y);
            parent.RaiseOnMouseUpEvent(parent, mouseUpEvent);
        }

        /// <summary>
        /// Same by-value pattern as MouseUp; the event object is discarded when this returns, so
        /// handler changes have no effect outside.
        /// </summary>
        public virtual void MouseMove(short button, short shift, 
            int x, int y) {
            _DMSChartEvents_MouseMoveEvent mouseMoveEvent = 
                new _DMSChartEvents_MouseMoveEvent(button,shift,
                x,y);
            parent.RaiseOnMouseMoveEvent(parent, mouseMoveEvent);
        }

        /// <summary>
        /// By-value like the other mouse callbacks, so this method only notifies and never returns
        /// data to the caller.
        /// </summary>
        public virtual void MouseDown(short button, short shift, 
            int x, int y) {
            _DMSChartEvents_MouseDownEvent mouseDownEvent = 
                new _DMSChartEvents_MouseDownEvent(button,shift,x,
                y);
            parent.RaiseOnMouseDownEvent(parent, mouseDownEvent);
        }

        /// <summary>
        /// keyCode is ref and is overwritten from the event object after handlers run, while shift
        /// is passed by value and is only read.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, 
            short shift) {
            _DMSChartEvents_KeyUpEvent keyUpEvent = 
                new _DMSChartEvents_KeyUpEvent(keyCode,shift);
            parent.RaiseOnKeyUpEvent(parent, keyUpEvent);
            // This copy-back must follow the raise call; done earlier, it would return the
            // original code and drop any handler's change. For example, an incoming keyCode of 65
            // that a handler sets to 0 returns 0 to the caller.
            keyCode = keyUpEvent.keyCode;
        }

        /// <summary>
        /// Lets handlers rewrite or suppress a typed character, because whatever keyAscii holds in
        /// the event object after all handlers run is written back.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii) {
            _DMSChartEvents_KeyPressEvent keyPressEvent = 
                new _DMSChartEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, keyPressEvent);
            // Example: 97 comes in, a handler sets keyAscii to 0, and 0 is what the caller sees
            // once this line executes.
            keyAscii = keyPressEvent.keyAscii;
        }

        /// <summary>
        /// Mirrors KeyUp: keyCode round-trips through the event object, and shift is visible to
        /// handlers but cannot be changed by them.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, 
            short shift) {
            _DMSChartEvents_KeyDownEvent keyDownEvent = 
                new _DMSChartEvents_KeyDownEvent(keyCode,shift);
            parent.RaiseOnKeyDownEvent(parent, keyDownEvent);
            keyCode = keyDownEvent.keyCode;
        }

        /// <summary>
        /// There is no payload, so a fresh empty EventArgs is created on each call and nothing
        /// flows back to the caller.
        /// </summary>
        public virtual void DblClick() {
            System.EventArgs e=new System.EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }

        /// <summary>
        /// Same no-payload pattern as DblClick, forwarded through the parent's click raiser.
        /// </summary>
        public virtual void Click() {
            System.EventArgs e=new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }

        /// <summary>
        /// Notification only; like Click and DblClick, it returns nothing to the caller.
        /// </summary>
        public virtual void DonePainting() {
            System.EventArgs e=new System.EventArgs();
            parent.RaiseOnDonePainting(parent, e);
        }

        /// <summary>
        /// All six arguments are ref, and all six are written back after the raise. A handler can
        /// therefore change the row, column, label indices or update flags the caller ends up with.
        /// </summary>
        public virtual void DataUpdated(ref short row, 
            ref short column, ref short labelRow, ref short labelColumn,
            ref short labelSetIndex, ref short updateFlags) {
            _DMSChartEvents_DataUpdatedEvent dataUpdatedEvent = 
                new _DMSChartEvents_DataUpdatedEvent(row,column,
                labelRow,labelColumn,labelSetIndex,updateFlags);
            parent.RaiseOnDataUpdated(parent, dataUpdatedEvent);
            // The write-backs run in declaration order and each reads its own field, so their
            // order does not matter. Only their position after the raise call does.
            row = dataUpdatedEvent.row;
            column = dataUpdatedEvent.column;
            labelRow = dataUpdatedEvent.labelRow;
            labelColumn = dataUpdatedEvent.labelColumn;
            labelSetIndex = dataUpdatedEvent.labelSetIndex;
            updateFlags = dataUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Single-value form of the update pattern: only updateFlags round-trips through the event
        /// object.
        /// </summary>
        public virtual void TitleUpdated(ref short updateFlags) {
            _DMSChartEvents_TitleUpdatedEvent titleUpdatedEvent =
                new _DMSChartEvents_TitleUpdatedEvent(updateFlags);
            parent.RaiseOnTitleUpdated(parent, titleUpdatedEvent);
            updateFlags = titleUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Both series and updateFlags are ref and both are copied back, so a handler may change
        /// either.
        /// </summary>
        public virtual void SeriesUpdated(ref short series, 
            ref short updateFlags) {
            _DMSChartEvents_SeriesUpdatedEvent
                seriesUpdatedEvent = 
                new _DMSChartEvents_SeriesUpdatedEvent(series,
                updateFlags);
            parent.RaiseOnSeriesUpdated(parent, seriesUpdatedEvent);
            series = seriesUpdatedEvent.series;
            updateFlags = seriesUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// series, dataPoint and updateFlags each round-trip; PointUpdated below has the identical
        /// shape and differs only in the event type and raiser.
        /// </summary>
        public virtual void PointLabelUpdated(ref short series, 
            ref short dataPoint, ref short updateFlags) {
            _DMSChartEvents_PointLabelUpdatedEvent pointLabelUpdatedEvent = 
                new _DMSChartEvents_PointLabelUpdatedEvent(series,dataPoint,
                updateFlags);
            parent.RaiseOnPointLabelUpdated(parent, pointLabelUpdatedEvent);
            series = pointLabelUpdatedEvent.series;
            dataPoint = pointLabelUpdatedEvent.dataPoint;
            updateFlags = pointLabelUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Three-field round trip matching PointLabelUpdated; the copy-back lines must stay after
        /// the raise to keep handler edits.
        /// </summary>
        public virtual void PointUpdated(ref short series, 
            ref short dataPoint, ref short updateFlags) {
            _DMSChartEvents_PointUpdatedEvent pointUpdatedEvent = 
                new _DMSChartEvents_PointUpdatedEvent(series, dataPoint,
                updateFlags);
            parent.RaiseOnPointUpdated(parent, pointUpdatedEvent);
            series = pointUpdatedEvent.series;
            dataPoint = pointUpdatedEvent.dataPoint;
            updateFlags = pointUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Only updateFlags round-trips here, as with TitleUpdated, LegendUpdated, FootnoteUpdated
        /// and ChartUpdated.
        /// </summary>
        public virtual void PlotUpdated(ref short updateFlags) {
            _DMSChartEvents_PlotUpdatedEvent plotUpdatedEvent = 
                new _DMSChartEvents_PlotUpdatedEvent(updateFlags);
            parent.RaiseOnPlotUpdated(parent, plotUpdatedEvent);
            updateFlags = plotUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Same single-flag round trip as PlotUpdated.
        /// </summary>
        public virtual void LegendUpdated(ref short updateFlags) {
            _DMSChartEvents_LegendUpdatedEvent legendUpdatedEvent = 
                new _DMSChartEvents_LegendUpdatedEvent(updateFlags);
            parent.RaiseOnLegendUpdated(parent, legendUpdatedEvent);
            updateFlags = legendUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Same single-flag round trip as PlotUpdated, forwarded through the footnote raiser.
        /// </summary>
        public virtual void FootnoteUpdated(ref short updateFlags) {
            _DMSChartEvents_FootnoteUpdatedEvent 
                footnoteUpdatedEvent = 
                new _DMSChartEvents_FootnoteUpdatedEvent(updateFlags);
            parent.RaiseOnFootnoteUpdated(parent, footnoteUpdatedEvent);
            updateFlags = footnoteUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Same single-flag round trip as PlotUpdated, for changes reported at whole-chart level.
        /// </summary>
        public virtual void ChartUpdated(ref short updateFlags) {
            _DMSChartEvents_ChartUpdatedEvent chartUpdatedEvent = 
                new _DMSChartEvents_ChartUpdatedEvent(updateFlags);
            parent.RaiseOnChartUpdated(parent, chartUpdatedEvent);
            updateFlags = chartUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// axisID, axisIndex and updateFlags all round-trip, the same three-value shape AxisUpdated
        /// uses.
        /// </summary>
        public virtual void AxisTitleUpdated(ref short axisID, 
            ref short axisIndex, ref short updateFlags) {
            _DMSChartEvents_AxisTitleUpdatedEvent axisTitleUpdatedEvent = 
                new _DMSChartEvents_AxisTitleUpdatedEvent(axisID,axisIndex,
                updateFlags);
            parent.RaiseOnAxisTitleUpdated(parent, axisTitleUpdatedEvent);
            axisID = axisTitleUpdatedEvent.axisID;
            axisIndex = axisTitleUpdatedEvent.axisIndex;
            updateFlags = axisTitleUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Widest axis update: five ref values, all written back after handlers run, including the
        /// label set and label indices.
        /// </summary>
        public virtual void AxisLabelUpdated(ref short axisID,
            ref short axisIndex, ref short labelSetIndex, 
            ref short labelIndex, ref short updateFlags) {
            _DMSChartEvents_AxisLabelUpdatedEvent axisLabelUpdatedEvent = 
                new _DMSChartEvents_AxisLabelUpdatedEvent(axisID,axisIndex,
                labelSetIndex,labelIndex,updateFlags);
            parent.RaiseOnAxisLabelUpdated(parent, axisLabelUpdatedEvent);
            axisID = axisLabelUpdatedEvent.axisID;
            axisIndex = axisLabelUpdatedEvent.axisIndex;
            labelSetIndex = axisLabelUpdatedEvent.labelSetIndex;
            labelIndex = axisLabelUpdatedEvent.labelIndex;
            updateFlags = axisLabelUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// Same three-value round trip as AxisTitleUpdated.
        /// </summary>
        public virtual void AxisUpdated(ref short axisID,
            ref short axisIndex, ref short updateFlags) {
            _DMSChartEvents_AxisUpdatedEvent axisUpdatedEvent =
                new _DMSChartEvents_AxisUpdatedEvent(axisID,axisIndex,
                updateFlags);
            parent.RaiseOnAxisUpdated(parent, axisUpdatedEvent);
            axisID = axisUpdatedEvent.axisID;
            axisIndex = axisUpdatedEvent.axisIndex;
            updateFlags = axisUpdatedEvent.updateFlags;
        }

        /// <summary>
        /// First of the cancellable callbacks. cancel is an out parameter and is not passed into
        /// the event object, so its value comes only from the event's cancel field after handlers
        /// run.
        /// </summary>
        public virtual void SeriesActivated(ref short series,
            ref short mouseFlags, out short cancel) {
            _DMSChartEvents_SeriesActivatedEvent 
                seriesActivatedEvent = 
                new _DMSChartEvents_SeriesActivatedEvent(series,mouseFlags);
            parent.RaiseOnSeriesActivated(parent, seriesActivatedEvent);
            series = seriesActivatedEvent.series;
            mouseFlags = seriesActivatedEvent.mouseFlags;
            // C# requires an out parameter to be assigned before return, and this line is that
            // assignment; removing it stops compilation.
            cancel = seriesActivatedEvent.cancel;
        }

        /// <summary>
        /// Cancellable with three ref inputs: series, dataPoint and mouseFlags are copied back,
        /// then cancel is read from the event object.
        /// </summary>
        public virtual void PointLabelActivated(ref short series,
            ref short dataPoint, ref short mouseFlags, out short cancel) {
            _DMSChartEvents_PointLabelActivatedEvent 
                pointLabelActivatedEvent = 
                new _DMSChartEvents_PointLabelActivatedEvent(series,
                dataPoint,mouseFlags);
            parent.RaiseOnPointLabelActivated(parent, pointLabelActivatedEvent);
            series = pointLabelActivatedEvent.series;
            dataPoint = pointLabelActivatedEvent.dataPoint;
            mouseFlags = pointLabelActivatedEvent.mouseFlags;
            cancel = pointLabelActivatedEvent.cancel;
        }

        /// <summary>
        /// Same shape as PointLabelActivated; every ref value and the cancel result are taken from
        /// the event object after the raise.
        /// </summary>
        public virtual void PointActivated(ref short series,
            ref short dataPoint, ref short mouseFlags, out short cancel) {
            _DMSChartEvents_PointActivatedEvent 
                pointActivatedEvent = 
                new _DMSChartEvents_PointActivatedEvent(series,dataPoint,
                mouseFlags);
            parent.RaiseOnPointActivated(parent, pointActivatedEvent);
            series = pointActivatedEvent.series;
            dataPoint = pointActivatedEvent.dataPoint;
            mouseFlags = pointActivatedEvent.mouseFlags;
            cancel = pointActivatedEvent.cancel;
        }

        /// <summary>
        /// Axis-addressed cancellable callback: axisID, axisIndex and mouseFlags round-trip, and
        /// cancel is produced only by the event object.
        /// </summary>
        public virtual void AxisTitleActivated(ref short axisID,
            ref short axisIndex, ref short mouseFlags, out short cancel) {
            _DMSChartEvents_AxisTitleActivatedEvent axisTitleActivatedEvent = 
                new _DMSChartEvents_AxisTitleActivatedEvent(axisID,axisIndex,
                mouseFlags);
            parent.RaiseOnAxisTitleActivated(parent, axisTitleActivatedEvent);
            axisID = axisTitleActivatedEvent.axisID;
            axisIndex = axisTitleActivatedEvent.axisIndex;
            mouseFlags = axisTitleActivatedEvent.mouseFlags;
            cancel = axisTitleActivatedEvent.cancel;
        }

        /// <summary>
        /// Largest cancellable signature: five ref values round-trip and cancel is read last, so a
        /// handler can change the target label as well as veto.
        /// </summary>
        public virtual void AxisLabelActivated(ref short axisID,
            ref short axisIndex, ref short labelSetIndex,
            ref short labelIndex, ref short mouseFlags, out short cancel) {
            _DMSChartEvents_AxisLabelActivatedEvent axisLabelActivatedEvent = 
                new _DMSChartEvents_AxisLabelActivatedEvent(axisID,axisIndex,
                labelSetIndex,labelIndex,mouseFlags);
            parent.RaiseOnAxisLabelActivated(parent, axisLabelActivatedEvent);
            axisID = axisLabelActivatedEvent.axisID;
            axisIndex = axisLabelActivatedEvent.axisIndex;
            labelSetIndex = axisLabelActivatedEvent.labelSetIndex;
            labelIndex = axisLabelActivatedEvent.labelIndex;
            mouseFlags = axisLabelActivatedEvent.mouseFlags;
            cancel = axisLabelActivatedEvent.cancel;
        }

        /// <summary>
        /// Same axis shape as AxisTitleActivated, forwarded through the axis raiser.
        /// </summary>
        public virtual void AxisActivated(ref short axisID, 
            ref short axisIndex, ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_AxisActivatedEvent axisActivatedEvent = 
                new _DMSChartEvents_AxisActivatedEvent(axisID,axisIndex,
                mouseFlags);
            parent.RaiseOnAxisActivated(parent, axisActivatedEvent);
            axisID = axisActivatedEvent.axisID;
            axisIndex = axisActivatedEvent.axisIndex;
            mouseFlags = axisActivatedEvent.mouseFlags;
            cancel = axisActivatedEvent.cancel;
        }

        /// <summary>
        /// Element-level cancellable form: only mouseFlags round-trips, plus the out cancel, as in
        /// the legend, footnote, title and chart variants.
        /// </summary>
        public virtual void PlotActivated(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_PlotActivatedEvent plotActivatedEvent = 
                new _DMSChartEvents_PlotActivatedEvent(mouseFlags);
            parent.RaiseOnPlotActivated(parent, plotActivatedEvent);
            mouseFlags = plotActivatedEvent.mouseFlags;
            cancel = plotActivatedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel pattern as PlotActivated.
        /// </summary>
        public virtual void LegendActivated(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_LegendActivatedEvent legendActivatedEvent =
                new _DMSChartEvents_LegendActivatedEvent(mouseFlags);
            parent.RaiseOnLegendActivated(parent, legendActivatedEvent);
            mouseFlags = legendActivatedEvent.mouseFlags;
            cancel = legendActivatedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel pattern as PlotActivated.
        /// </summary>
        public virtual void FootnoteActivated(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_FootnoteActivatedEvent footnoteActivatedEvent = 
                new _DMSChartEvents_FootnoteActivatedEvent(mouseFlags);
            parent.RaiseOnFootnoteActivated(parent, footnoteActivatedEvent);
            mouseFlags = footnoteActivatedEvent.mouseFlags;
            cancel = footnoteActivatedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel pattern as PlotActivated.
        /// </summary>
        public virtual void TitleActivated(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_TitleActivatedEvent titleActivatedEvent = 
                new _DMSChartEvents_TitleActivatedEvent(mouseFlags);
            parent.RaiseOnTitleActivated(parent, titleActivatedEvent);
            mouseFlags = titleActivatedEvent.mouseFlags;
            cancel = titleActivatedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel pattern as PlotActivated, for the chart as a whole.
        /// </summary>
        public virtual void ChartActivated(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_ChartActivatedEvent chartActivatedEvent = 
                new _DMSChartEvents_ChartActivatedEvent(mouseFlags);
            parent.RaiseOnChartActivated(parent, chartActivatedEvent);
            mouseFlags = chartActivatedEvent.mouseFlags;
            cancel = chartActivatedEvent.cancel;
        }

        /// <summary>
        /// The Selected callbacks repeat the Activated signatures exactly; each builds its own
        /// event type so that handlers subscribe to selection separately from activation.
        /// </summary>
        public virtual void SeriesSelected(ref short series,
            ref short mouseFlags, out short cancel) {
            _DMSChartEvents_SeriesSelectedEvent seriesSelectedEvent = 
                new _DMSChartEvents_SeriesSelectedEvent(series,mouseFlags);
            parent.RaiseOnSeriesSelected(parent, seriesSelectedEvent);
            series = seriesSelectedEvent.series;
            mouseFlags = seriesSelectedEvent.mouseFlags;
            cancel = seriesSelectedEvent.cancel;        
        }

        /// <summary>
        /// Three ref values plus out cancel, copied back in the same order as PointLabelActivated.
        /// </summary>
        public virtual void PointLabelSelected(ref short series,
            ref short dataPoint, ref short mouseFlags, out short cancel) {
            _DMSChartEvents_PointLabelSelectedEvent  
                pointLabelSelectedEvent =
                new _DMSChartEvents_PointLabelSelectedEvent(series,
                dataPoint,mouseFlags);
            parent.RaiseOnPointLabelSelected(parent, pointLabelSelectedEvent);
            series = pointLabelSelectedEvent.series;
            dataPoint = pointLabelSelectedEvent.dataPoint;
            mouseFlags = pointLabelSelectedEvent.mouseFlags;
            cancel = pointLabelSelectedEvent.cancel;
        }

        /// <summary>
        /// Matches PointSelected's activated counterpart: series, dataPoint and mouseFlags
        /// round-trip, and cancel comes from the event.
        /// </summary>
        public virtual void PointSelected(ref short series,
            ref short dataPoint, ref short mouseFlags,
            out short cancel) {
            _DMSChartEvents_PointSelectedEvent pointSelectedEvent = 
                new _DMSChartEvents_PointSelectedEvent(series,
                dataPoint,mouseFlags);
            parent.RaiseOnPointSelected(parent, pointSelectedEvent);
            series = pointSelectedEvent.series;
            dataPoint = pointSelectedEvent.dataPoint;
            mouseFlags = pointSelectedEvent.mouseFlags;
            cancel = pointSelectedEvent.cancel;        
        }

        /// <summary>
        /// Axis title selection: three ref values round-trip and cancel is assigned from the event
        /// object.
        /// </summary>
        public virtual void AxisTitleSelected(ref short axisID,
            ref short axisIndex, ref short mouseFlags, out short cancel) {
            _DMSChartEvents_AxisTitleSelectedEvent  
                axisTitleSelectedEvent = 
                new _DMSChartEvents_AxisTitleSelectedEvent(axisID,axisIndex,
                mouseFlags);
            parent.RaiseOnAxisTitleSelected(parent, axisTitleSelectedEvent);
            axisID = axisTitleSelectedEvent.axisID;
            axisIndex = axisTitleSelectedEvent.axisIndex;
            mouseFlags = axisTitleSelectedEvent.mouseFlags;
            cancel = axisTitleSelectedEvent.cancel;
        }

        /// <summary>
        /// Five ref values and cancel, mirroring AxisLabelActivated field for field.
        /// </summary>
        public virtual void AxisLabelSelected(ref short axisID,
            ref short axisIndex, ref short labelSetIndex, 
            ref short labelIndex, ref short mouseFlags,
            out short cancel) {
            _DMSChartEvents_AxisLabelSelectedEvent axisLabelSelectedEvent = 
                new _DMSChartEvents_AxisLabelSelectedEvent(axisID,axisIndex,
                labelSetIndex,labelIndex,mouseFlags);
            parent.RaiseOnAxisLabelSelected(parent, axisLabelSelectedEvent);
            axisID = axisLabelSelectedEvent.axisID;
            axisIndex = axisLabelSelectedEvent.axisIndex;
            labelSetIndex = axisLabelSelectedEvent.labelSetIndex;
            labelIndex = axisLabelSelectedEvent.labelIndex;
            mouseFlags = axisLabelSelectedEvent.mouseFlags;
            cancel = axisLabelSelectedEvent.cancel;        
        }

        /// <summary>
        /// Axis selection with the same three-value-plus-cancel shape as AxisActivated.
        /// </summary>
        public virtual void AxisSelected(ref short axisID, 
            ref short axisIndex, ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_AxisSelectedEvent axisSelectedEvent =
                new _DMSChartEvents_AxisSelectedEvent(axisID,axisIndex,
                mouseFlags);
            parent.RaiseOnAxisSelected(parent, axisSelectedEvent);
            axisID = axisSelectedEvent.axisID;
            axisIndex = axisSelectedEvent.axisIndex;
            mouseFlags = axisSelectedEvent.mouseFlags;
            cancel = axisSelectedEvent.cancel;
        }

        /// <summary>
        /// Flags-and-cancel form for the plot; only mouseFlags and cancel return to the caller.
        /// </summary>
        public virtual void PlotSelected(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_PlotSelectedEvent plotSelectedEvent =
                new _DMSChartEvents_PlotSelectedEvent(mouseFlags);
            parent.RaiseOnPlotSelected(parent, plotSelectedEvent);
            mouseFlags = plotSelectedEvent.mouseFlags;
            cancel = plotSelectedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel form as PlotSelected.
        /// </summary>
        public virtual void LegendSelected(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_LegendSelectedEvent legendSelectedEvent =
                new _DMSChartEvents_LegendSelectedEvent(mouseFlags);
            parent.RaiseOnLegendSelected(parent, legendSelectedEvent);
            mouseFlags = legendSelectedEvent.mouseFlags;
            cancel = legendSelectedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel form as PlotSelected.
        /// </summary>
        public virtual void FootnoteSelected(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_FootnoteSelectedEvent footnoteSelectedEvent = 
                new _DMSChartEvents_FootnoteSelectedEvent(mouseFlags);
            parent.RaiseOnFootnoteSelected(parent, footnoteSelectedEvent);
            mouseFlags = footnoteSelectedEvent.mouseFlags;
            cancel = footnoteSelectedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel form as PlotSelected.
        /// </summary>
        public virtual void TitleSelected(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_TitleSelectedEvent titleSelectedEvent = 
                new _DMSChartEvents_TitleSelectedEvent(mouseFlags);
            parent.RaiseOnTitleSelected(parent, titleSelectedEvent);
            mouseFlags = titleSelectedEvent.mouseFlags;
            cancel = titleSelectedEvent.cancel;
        }

        /// <summary>
        /// Same flags-and-cancel form as PlotSelected, at whole-chart level.
        /// </summary>
        public virtual void ChartSelected(ref short mouseFlags, 
            out short cancel) {
            _DMSChartEvents_ChartSelectedEvent chartSelectedEvent = 
                new _DMSChartEvents_ChartSelectedEvent(mouseFlags);
            parent.RaiseOnChartSelected(parent, chartSelectedEvent);
            mouseFlags = chartSelectedEvent.mouseFlags;
            cancel = chartSelectedEvent.cancel;
        }

        /// <summary>
        /// data is a ref to the library's DataObject, so a handler can substitute a different
        /// object and the caller receives the replacement. effect, button, shift and the float
        /// coordinates round-trip the same way.
        /// </summary>
        public virtual void OLEDragDrop(ref MSChart20Lib.DataObject data, 
            ref int effect, ref short button, ref short shift, 
            ref float x, ref float y) {
            _DMSChartEvents_OLEDragDropEvent 
                oleDragDropEvent = 
                new _DMSChartEvents_OLEDragDropEvent(data,effect,
                button,shift,x,y);
            parent.RaiseOnOLEDragDrop(parent, oleDragDropEvent);
            // The data reference is written back before the scalar values; each assignment is
            // independent, so only their position after the raise matters.
            data = oleDragDropEvent.data;
            effect = oleDragDropEvent.effect;
            button = oleDragDropEvent.button;
            shift = oleDragDropEvent.shift;
            x = oleDragDropEvent.x;
            y = oleDragDropEvent.y;        
        }

        /// <summary>
        /// Like OLEDragDrop, with an extra ref state value that is also copied back after handlers
        /// run.
        /// </summary>
        public virtual void OLEDragOver(ref MSChart20Lib.DataObject data,
            ref int effect, ref short button, ref short shift,
            ref float x, ref float y, ref short state) {
            _DMSChartEvents_OLEDragOverEvent 
                oleDragOverEvent = 
                new _DMSChartEvents_OLEDragOverEvent(data,effect,
                button,shift,x,y,state);
            parent.RaiseOnOLEDragOver(parent, oleDragOverEvent);
            data = oleDragOverEvent.data;
            effect = oleDragOverEvent.effect;
            button = oleDragOverEvent.button;
            shift = oleDragOverEvent.shift;
            x = oleDragOverEvent.x;
            y = oleDragOverEvent.y;
            state = oleDragOverEvent.state;
        }

        /// <summary>
        /// Only the effect value round-trips, so a handler can adjust the reported drag result.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect) {
            _DMSChartEvents_OLECompleteDragEvent
                oleCompleteDragEvent = 
                new _DMSChartEvents_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent,oleCompleteDragEvent);
            effect = oleCompleteDragEvent.effect;
        }

        /// <summary>
        /// Both the data object reference and the format value round-trip, so a handler may replace
        /// either before the caller continues.
        /// </summary>
        public virtual void OLESetData(ref MSChart20Lib.DataObject data,
            ref short dataFormat) {
            _DMSChartEvents_OLESetDataEvent oleSetDataEvent =
                new _DMSChartEvents_OLESetDataEvent(data,dataFormat);
            parent.RaiseOnOLESetData(parent, oleSetDataEvent);
            data = oleSetDataEvent.data;
            dataFormat = oleSetDataEvent.dataFormat;
        }

        /// <summary>
        /// effect and the defaultCursors bool both round-trip; a handler's choice about default
        /// cursors is what the caller receives.
        /// </summary>
        public virtual void OLEGiveFeedback(ref int effect,
            ref bool defaultCursors) {
            _DMSChartEvents_OLEGiveFeedbackEvent
                oleGiveFeedbackEvent = 
                new _DMSChartEvents_OLEGiveFeedbackEvent(effect,
                defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, oleGiveFeedbackEvent);
            effect = oleGiveFeedbackEvent.effect;
            defaultCursors = oleGiveFeedbackEvent.defaultCursors;
        }

        /// <summary>
        /// data and allowedEffects round-trip, so handlers can swap the dragged object or change
        /// the permitted effects before the drag proceeds.
        /// </summary>
        public virtual void OLEStartDrag(ref MSChart20Lib.DataObject data,
            ref int allowedEffects) {
            _DMSChartEvents_OLEStartDragEvent oleStartDragEvent = 
                new _DMSChartEvents_OLEStartDragEvent(data,
                allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, oleStartDragEvent);
            data = oleStartDragEvent.data;
            allowedEffects = oleStartDragEvent.allowedEffects;
        }

        #endregion
	}
}
