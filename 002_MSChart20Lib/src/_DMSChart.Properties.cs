/*
 * Declares the chart control's properties and the dispatch id of each. Most are get/set settings
 * such as counts, labels, flags and enum-typed styles. A few are read-only and return sub-objects
 * such as Title, Legend, Plot and DataGrid.
 */
namespace MSChart20Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The properties of the chart control that AxMSChart forwards, by the dispatch ids it gives them.
    /// </summary>
    public partial interface _DMSChart
    {
        /// <summary>
        /// Calls reach a property by its DispId value, not by the member's name or its position
        /// here. Renumbering an attribute therefore redirects the get or set to a different control
        /// property.
        /// </summary>
        [DispId(1)] bool AutoIncrement { get; set; }
        [DispId(2)] bool RandomFill { get; set; }
        [DispId(3)] VtChChartType chartType { get; set; }
        /// <summary>
        /// Row and column positions, counts and label indexes are 16-bit shorts, so no value above
        /// 32767 can pass through them.
        /// </summary>
        [DispId(4)] short Column { get; set; }
        [DispId(5)] short ColumnCount { get; set; }
        [DispId(6)] string ColumnLabel { get; set; }
        [DispId(7)] short ColumnLabelCount { get; set; }
        [DispId(8)] short ColumnLabelIndex { get; set; }
        [DispId(9)] string Data { get; set; }
        [DispId(10)] string FootnoteText { get; set; }
        [DispId(11)] bool Repaint { get; set; }
        [DispId(12)] short Row { get; set; }
        [DispId(13)] short RowCount { get; set; }
        [DispId(14)] string RowLabel { get; set; }
        [DispId(15)] short RowLabelCount { get; set; }
        [DispId(16)] short RowLabelIndex { get; set; }
        [DispId(17)] short SeriesColumn { get; set; }
        [DispId(18)] VtChSeriesType SeriesType { get; set; }
        [DispId(19)] bool ShowLegend { get; set; }
        [DispId(23)] VtChDrawMode DrawMode { get; set; }
        /// <summary>
        /// The negative ids -504, -514 and -515 are the OLE stock property ids for border style,
        /// enabled state and window handle.
        /// </summary>
        [DispId(-504)] VtBorderStyle BorderStyle { get; set; }
        [DispId(-514)] bool Enabled { get; set; }
        [DispId(-515)] int hWnd { get; }
        /// <summary>
        /// Title, Footnote, Backdrop, Legend, DataGrid and Plot have getters only, so this
        /// interface cannot replace those objects.
        /// </summary>
        [DispId(26)] Title Title { get; }
        [DispId(27)] Footnote Footnote { get; }
        [DispId(28)] string TitleText { get; set; }
        [DispId(29)] bool Stacking { get; set; }
        [DispId(30)] VtTextLengthType TextLengthType { get; set; }
        [DispId(32)] bool AllowSelections { get; set; }
        [DispId(33)] bool AllowSeriesSelection { get; set; }
        [DispId(34)] bool AllowDynamicRotation { get; set; }
        [DispId(35)] short ActiveSeriesCount { get; }
        [DispId(36)] Backdrop Backdrop { get; }
        [DispId(38)] Legend Legend { get; }
        [DispId(39)] DataGrid DataGrid { get; }
        [DispId(40)] Plot Plot { get; }
        [DispId(43)] bool AllowDithering { get; set; }
        [DispId(45)] bool DoSetCursor { get; set; }
        [DispId(47)] bool Chart3d { get; }
        /// <summary>
        /// Id 0 is the dispatch default-value id, so ChartData is the member reached when the
        /// control is read or assigned as a plain value.
        /// </summary>
        [DispId(0)] object ChartData { get; set; }
        [DispId(72)] int Chart { get; }
        [DispId(74)] VtMousePointer MousePointer { get; set; }
        [DispId(1550)] OLEDragConstants OLEDragMode { get; set; }
        [DispId(1551)] OLEDropConstants OLEDropMode { get; set; }
        [DispId(71)] msdatasrc.DataSource DataSource { get; set; }
        [DispId(75)] string DataMember { get; set; }
    }
}
