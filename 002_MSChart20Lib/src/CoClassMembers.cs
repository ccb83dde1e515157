/*
 * Declares on the coclasses the members their coclass interfaces require, so that each class
 * really implements its interface. MSChartClass gets the control's properties, each tied to a
 * DispId, and its events. The smaller classes get the getters and indexers that link the chart's
 * objects: from the Plot to a series, then to one of its points, then to that point's brush,
 * label, font and layout. Each member is extern and has no managed body.
 */
namespace MSChart20Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The members that the coclasses take on from their coclass interfaces; like the other
    /// members of these classes they are bound to the COM object at run time.
    /// </summary>
    public partial class MSChartClass
    {
        /// <summary>
        /// A property's get and set share one DispId, and that DispId has to match the control's
        /// type library, or the call reaches the wrong member or none at all.
        /// </summary>
        [DispId(1)] public virtual extern bool AutoIncrement { get; set; }
        [DispId(2)] public virtual extern bool RandomFill { get; set; }
        [DispId(3)] public virtual extern VtChChartType chartType { get; set; }
        /// <summary>
        /// Column and Row are shorts, like the indexes of DataGridClass, so a grid position read
        /// here can be passed to GetData or SetData unchanged.
        /// </summary>
        [DispId(4)] public virtual extern short Column { get; set; }
        [DispId(5)] public virtual extern short ColumnCount { get; set; }
        [DispId(6)] public virtual extern string ColumnLabel { get; set; }
        [DispId(7)] public virtual extern short ColumnLabelCount { get; set; }
        [DispId(8)] public virtual extern short ColumnLabelIndex { get; set; }
        [DispId(9)] public virtual extern string Data { get; set; }
        [DispId(10)] public virtual extern string FootnoteText { get; set; }
        [DispId(11)] public virtual extern bool Repaint { get; set; }
        [DispId(12)] public virtual extern short Row { get; set; }
        [DispId(13)] public virtual extern short RowCount { get; set; }
        [DispId(14)] public virtual extern string RowLabel { get; set; }
        [DispId(15)] public virtual extern short RowLabelCount { get; set; }
        [DispId(16)] public virtual extern short RowLabelIndex { get; set; }
        [DispId(17)] public virtual extern short SeriesColumn { get; set; }
        [DispId(18)] public virtual extern VtChSeriesType SeriesType { get; set; }
        [DispId(19)] public virtual extern bool ShowLegend { get; set; }
        [DispId(23)] public virtual extern VtChDrawMode DrawMode { get; set; }
        /// <summary>
        /// -504, -514 and -515 are the standard OLE stock property IDs for BorderStyle, Enabled and
        /// hWnd, so containers can use them by their well-known numbers.
        /// </summary>
        [DispId(-504)] public virtual extern VtBorderStyle BorderStyle { get; set; }
        [DispId(-514)] public virtual extern bool Enabled { get; set; }
        [DispId(-515)] public virtual extern int hWnd { get; }
        /// <summary>
        /// Title, Footnote, Backdrop, Legend, DataGrid and Plot are get-only, so callers change
        /// these child objects through their members and cannot assign replacements.
        /// </summary>
        [DispId(26)] public virtual extern Title Title { get; }
        [DispId(27)] public virtual extern Footnote Footnote { get; }
        [DispId(28)] public virtual extern string TitleText { get; set; }
        [DispId(29)] public virtual extern bool Stacking { get; set; }
        [DispId(30)] public virtual extern VtTextLengthType TextLengthType { get; set; }
        [DispId(32)] public virtual extern bool AllowSelections { get; set; }
        [DispId(33)] public virtual extern bool AllowSeriesSelection { get; set; }
        [DispId(34)] public virtual extern bool AllowDynamicRotation { get; set; }
        [DispId(35)] public virtual extern short ActiveSeriesCount { get; }
        [DispId(36)] public virtual extern Backdrop Backdrop { get; }
        [DispId(38)] public virtual extern Legend Legend { get; }
        [DispId(39)] public virtual extern DataGrid DataGrid { get; }
        /// <summary>
        /// Plot starts the navigation path: Plot.SeriesCollection[i] gives a Series, its
        /// DataPoints[j] gives a DataPoint, and that point's Brush and DataPointLabel lead on to
        /// VtColor, VtFont and TextLayout.
        /// </summary>
        [DispId(40)] public virtual extern Plot Plot { get; }
        [DispId(43)] public virtual extern bool AllowDithering { get; set; }
        [DispId(45)] public virtual extern bool DoSetCursor { get; set; }
        [DispId(47)] public virtual extern bool Chart3d { get; }
        /// <summary>
        /// DispId 0 is DISPID_VALUE and matches DefaultMember("ChartData") on _DMSChart, so a
        /// late-bound call with no member name reads or writes ChartData as a VARIANT.
        /// </summary>
        [DispId(0)] public virtual extern object ChartData { get; set; }
        [DispId(72)] public virtual extern int Chart { get; }
        [DispId(74)] public virtual extern VtMousePointer MousePointer { get; set; }
        /// <summary>
        /// OLEDragMode and OLEDropMode use 1550 and 1551, the same numbers as the OLEStartDrag and
        /// OLEGiveFeedback events. The events sit on the separate source interface, so the numbers
        /// do not clash.
        /// </summary>
        [DispId(1550)] public virtual extern OLEDragConstants OLEDragMode { get; set; }
        [DispId(1551)] public virtual extern OLEDropConstants OLEDropMode { get; set; }
        [DispId(71)] public virtual extern msdatasrc.DataSource DataSource { get; set; }
        [DispId(75)] public virtual extern string DataMember { get; set; }
        /// <summary>
        /// The events are extern like the properties, and handlers are matched to the
        /// _DMSChartEvents members by DispId. Handlers for the Selected and Activated events must
        /// assign Cancel, because C# requires every out parameter to be set.
        /// </summary>
        public virtual extern event _DMSChartEvents_MouseUpEventHandler MouseUp;
        public virtual extern event _DMSChartEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event _DMSChartEvents_MouseDownEventHandler MouseDown;
        public virtual extern event _DMSChartEvents_KeyUpEventHandler KeyUp;
        public virtual extern event _DMSChartEvents_KeyPressEventHandler KeyPress;
        public virtual extern event _DMSChartEvents_KeyDownEventHandler KeyDown;
        public virtual extern event _DMSChartEvents_DblClickEventHandler DblClick;
        public virtual extern event _DMSChartEvents_ClickEventHandler Click;
        public virtual extern event _DMSChartEvents_DonePaintingEventHandler DonePainting;
        public virtual extern event _DMSChartEvents_DataUpdatedEventHandler DataUpdated;
        public virtual extern event _DMSChartEvents_TitleUpdatedEventHandler TitleUpdated;
        public virtual extern event _DMSChartEvents_SeriesUpdatedEventHandler SeriesUpdated;
        public virtual extern event _DMSChartEvents_PointLabelUpdatedEventHandler PointLabelUpdated;
        public virtual extern event _DMSChartEvents_PointUpdatedEventHandler PointUpdated;
        public virtual extern event _DMSChartEvents_PlotUpdatedEventHandler PlotUpdated;
        public virtual extern event _DMSChartEvents_LegendUpdatedEventHandler LegendUpdated;
        public virtual extern event _DMSChartEvents_FootnoteUpdatedEventHandler FootnoteUpdated;
        public virtual extern event _DMSChartEvents_ChartUpdatedEventHandler ChartUpdated;
        public virtual extern event _DMSChartEvents_AxisTitleUpdatedEventHandler AxisTitleUpdated;
        public virtual extern event _DMSChartEvents_AxisLabelUpdatedEventHandler AxisLabelUpdated;
        public virtual extern event _DMSChartEvents_AxisUpdatedEventHandler AxisUpdated;
        public virtual extern event _DMSChartEvents_SeriesActivatedEventHandler SeriesActivated;
        public virtual extern event _DMSChartEvents_PointLabelActivatedEventHandler PointLabelActivated;
        public virtual extern event _DMSChartEvents_PointActivatedEventHandler PointActivated;
        public virtual extern event _DMSChartEvents_AxisTitleActivatedEventHandler AxisTitleActivated;
        public virtual extern event _DMSChartEvents_AxisLabelActivatedEventHandler AxisLabelActivated;
        public virtual extern event _DMSChartEvents_AxisActivatedEventHandler AxisActivated;
        public virtual extern event _DMSChartEvents_PlotActivatedEventHandler PlotActivated;
        public virtual extern event _DMSChartEvents_LegendActivatedEventHandler LegendActivated;
        public virtual extern event _DMSChartEvents_FootnoteActivatedEventHandler FootnoteActivated;
        public virtual extern event _DMSChartEvents_TitleActivatedEventHandler TitleActivated;
        public virtual extern event _DMSChartEvents_ChartActivatedEventHandler ChartActivated;
        public virtual extern event _DMSChartEvents_SeriesSelectedEventHandler SeriesSelected;
        public virtual extern event _DMSChartEvents_PointLabelSelectedEventHandler PointLabelSelected;
        public virtual extern event _DMSChartEvents_PointSelectedEventHandler PointSelected;
        public virtual extern event _DMSChartEvents_AxisTitleSelectedEventHandler AxisTitleSelected;
        public virtual extern event _DMSChartEvents_AxisLabelSelectedEventHandler AxisLabelSelected;
        public virtual extern event _DMSChartEvents_AxisSelectedEventHandler AxisSelected;
        public virtual extern event _DMSChartEvents_PlotSelectedEventHandler PlotSelected;
        public virtual extern event _DMSChartEvents_LegendSelectedEventHandler LegendSelected;
        public virtual extern event _DMSChartEvents_FootnoteSelectedEventHandler FootnoteSelected;
        public virtual extern event _DMSChartEvents_TitleSelectedEventHandler TitleSelected;
        public virtual extern event _DMSChartEvents_ChartSelectedEventHandler ChartSelected;
        /// <summary>
        /// The OLE drag events pass DataObject, Effect and the other values by reference, so a
        /// value a handler changes goes back to the control.
        /// </summary>
        public virtual extern event _DMSChartEvents_OLEDragDropEventHandler OLEDragDrop;
        public virtual extern event _DMSChartEvents_OLEDragOverEventHandler OLEDragOver;
        public virtual extern event _DMSChartEvents_OLECompleteDragEventHandler OLECompleteDrag;
        public virtual extern event _DMSChartEvents_OLESetDataEventHandler OLESetData;
        public virtual extern event _DMSChartEvents_OLEGiveFeedbackEventHandler OLEGiveFeedback;
        public virtual extern event _DMSChartEvents_OLEStartDragEventHandler OLEStartDrag;
    }

    public partial class TitleClass
    {
        /// <summary>
        /// The title's VtFont takes Size as a float and Style as an int of combinable flags, so a
        /// caller changes one style bit by OR-ing or masking it into the current Style.
        /// </summary>
        public virtual extern VtFont VtFont { get; }
    }

    public partial class LegendClass
    {
        /// <summary>
        /// Location holds both LocationType and Visible, so the legend is placed and shown through
        /// this one object.
        /// </summary>
        public virtual extern Location Location { get; }
    }

    public partial class SeriesCollectionClass
    {
        /// <summary>
        /// The short index is passed straight to the control, and the Series it returns leads to
        /// that series' DataPoints.
        /// </summary>
        public virtual extern Series this[short Index] { get; }
    }

    public partial class SeriesClass
    {
        public virtual extern DataPoints DataPoints { get; }
    }

    public partial class DataPointsClass
    {
        /// <summary>
        /// This indexer and get__Item both take a short Index and return a DataPoint. C# code
        /// reaches the indexer as points[i].
        /// </summary>
        public virtual extern DataPoint this[short Index] { get; }
    }

    public partial class DataPointClass
    {
        /// <summary>
        /// Brush leads to FillColor, a VtColor whose IVcColor.Set takes red, green and blue as
        /// three shorts.
        /// </summary>
        public virtual extern Brush Brush { get; }
        public virtual extern DataPointLabel DataPointLabel { get; }
    }

    public partial class DataPointLabelClass
    {
        /// <summary>
        /// LocationType and ValueFormat can be set directly. VtFont and TextLayout are get-only
        /// objects, changed through their own Size, Style and Orientation.
        /// </summary>
        public virtual extern VtChLabelLocationType LocationType { get; set; }
        public virtual extern string ValueFormat { get; set; }
        public virtual extern VtFont VtFont { get; }
        public virtual extern TextLayout TextLayout { get; }
    }

    /// <summary>
    /// The class already has a get_Item method from IVcLabels, so the default Item of Labels is
    /// implemented explicitly.
    /// </summary>
    public partial class LabelsClass
    {
        /// <summary>
        /// Count is a short, so a loop over the labels runs from 1 to Count and casts its index to
        /// short.
        /// </summary>
        public virtual extern short Count { get; }
        /// <summary>
        /// Because this indexer is explicit, it can be reached only through a Labels-typed
        /// reference, such as the one Axis.Labels returns, and not through a LabelsClass variable.
        /// </summary>
        extern Label Labels.this[short LabelIndex] { get; }
    }
}
