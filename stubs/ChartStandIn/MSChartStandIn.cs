// Stand-in for the chart ActiveX control (MSCHRT20.OCX, ProgId MSChart20Lib.MSChart.2), the
// renderer that AxMSChart20Lib.AxMSChart hosts. There is no COM under Mono, so AxMSChart makes this
// class by its ProgId with CreateObject. It draws nothing: it keeps every value set on the chart and
// on the objects reached from it (plot, axes, series, data points, legend, title) and gives it back.
// What it does not keep (window, hit-testing, clipboard, selection of parts) throws NotSupportedException.
namespace ChartStandIn
{
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;
    using MSChart20Lib;

    [ProgId("MSChart20Lib.MSChart.2")]
    public class MSChartStandIn : _DMSChart
    {
        private short m_nPart, m_nIndex1, m_nIndex2, m_nIndex3, m_nIndex4;

        public bool AutoIncrement { get; set; }
        public bool RandomFill { get; set; }
        /// <summary>
        /// chartType, the row and column counts and ChartData are stored apart: setting a count
        /// neither resizes nor rewrites ChartData, and setting ChartData leaves RowCount and
        /// ColumnCount as they were, whereas the real control sizes its data grid by them.
        /// </summary>
        public VtChChartType chartType { get; set; }
        public short Column { get; set; }
        public short ColumnCount { get; set; }
        public string ColumnLabel { get; set; }
        public short ColumnLabelCount { get; set; }
        public short ColumnLabelIndex { get; set; }
        /// <summary>
        /// Data is one string not tied to Row and Column; the real control reads and writes the
        /// value of the data point at the current Row and Column.
        /// </summary>
        public string Data { get; set; }
        public string FootnoteText { get; set; }
        public bool Repaint { get; set; }
        public short Row { get; set; }
        public short RowCount { get; set; }
        public string RowLabel { get; set; }
        public short RowLabelCount { get; set; }
        public short RowLabelIndex { get; set; }
        public short SeriesColumn { get; set; }
        public VtChSeriesType SeriesType { get; set; }
        public bool ShowLegend { get; set; }
        public VtChDrawMode DrawMode { get; set; }
        public VtBorderStyle BorderStyle { get; set; }
        public bool Enabled { get; set; }
        public string TitleText { get; set; }
        public bool Stacking { get; set; }
        public VtTextLengthType TextLengthType { get; set; }
        public bool AllowSelections { get; set; }
        public bool AllowSeriesSelection { get; set; }
        public bool AllowDynamicRotation { get; set; }
        public bool AllowDithering { get; set; }
        public bool DoSetCursor { get; set; }
        /// <summary>The array as it was set, label row and column included.</summary>
        public object ChartData { get; set; }
        public VtMousePointer MousePointer { get; set; }
        public OLEDragConstants OLEDragMode { get; set; }
        public OLEDropConstants OLEDropMode { get; set; }
        public msdatasrc.DataSource DataSource { get; set; }
        public string DataMember { get; set; }

        public Title Title { get; } = new TitlePart();
        public Backdrop Backdrop { get; } = new BackdropPart();
        public Legend Legend { get; } = new LegendPart();
        public Plot Plot { get; } = new PlotPart();

        public int hWnd => throw new NotSupportedException();
        public short ActiveSeriesCount => throw new NotSupportedException();
        public bool Chart3d => throw new NotSupportedException();
        public int Chart => throw new NotSupportedException();
        public Footnote Footnote => throw new NotSupportedException();
        public DataGrid DataGrid => throw new NotSupportedException();

        /// <summary>Nothing is drawn, so there is nothing to redraw or lay out again.</summary>
        public void Refresh() { }
        public void Layout() { }

        public void SelectPart(short part, short index1, short index2, short index3, short index4)
        {
            m_nPart = part; m_nIndex1 = index1; m_nIndex2 = index2; m_nIndex3 = index3; m_nIndex4 = index4;
        }

        public void GetSelectedPart(out short part, out short index1, out short index2, out short index3, out short index4)
        {
            part = m_nPart; index1 = m_nIndex1; index2 = m_nIndex2; index3 = m_nIndex3; index4 = m_nIndex4;
        }

        public void AboutBox() => throw new NotSupportedException();
        public void EditPaste() => throw new NotSupportedException();
        public void EditCopy() => throw new NotSupportedException();
        public void ToDefaults() => throw new NotSupportedException();
        public void OLEDrag() => throw new NotSupportedException();
        public void TwipsToChartPart(int xVal, int yVal, out short part, out short index1, out short index2, out short index3, out short index4) => throw new NotSupportedException();
    }

    /// <summary>
    /// Parts reached by an index (axes, series, data points) are made on first use and kept.
    /// </summary>
    internal class Parts<TKey, T> : Dictionary<TKey, T> where T : new()
    {
        public T Part(TKey key)
        {
            T part;
            if (!TryGetValue(key, out part)) Add(key, part = new T());
            return part;
        }
    }

    internal class PlotPart : Plot
    {
        private readonly Parts<VtChAxisId, AxisPart> m_Axes = new Parts<VtChAxisId, AxisPart>();
        public Axis Axis(VtChAxisId axisID) => m_Axes.Part(axisID);
        public SeriesCollection SeriesCollection { get; } = new SeriesCollectionPart();
        public Backdrop Backdrop { get; } = new BackdropPart();
    }

    internal class AxisPart : Axis
    {
        public AxisTitle AxisTitle { get; } = new AxisTitlePart();
        public Labels Labels { get; } = new LabelsPart();
    }

    internal class AxisTitlePart : AxisTitle
    {
        public string Text { get; set; }
        public VtFont VtFont { get; } = new VtFontPart();
    }

    /// <summary>An axis carries one set of labels, counted from 1.</summary>
    internal class LabelsPart : Labels
    {
        private readonly List<Label> m_Labels = new List<Label> { new LabelPart() };
        public short Count => (short)m_Labels.Count;
        public Label this[short LabelIndex] => m_Labels[LabelIndex - 1];
        Label IVcLabels.get_Item(short LabelIndex) => this[LabelIndex];
        public IEnumerator GetEnumerator() => m_Labels.GetEnumerator();
    }

    internal class LabelPart : Label
    {
        public VtFont VtFont { get; } = new VtFontPart();
    }

    internal class SeriesCollectionPart : SeriesCollection
    {
        private readonly Parts<short, SeriesPart> m_Series = new Parts<short, SeriesPart>();
        public Series this[short Index] => m_Series.Part(Index);
        public Series get__Item(short Index) => this[Index];
        /// <summary>
        /// Counts only the series reached so far through the indexer, so it is 0 until one is asked
        /// for, while the real collection counts the chart's series.
        /// </summary>
        public int Count() => m_Series.Count;
        public IEnumerator GetEnumerator() => m_Series.Values.GetEnumerator();
    }

    internal class SeriesPart : Series
    {
        public DataPoints DataPoints { get; } = new DataPointsPart();
        public void Select() => throw new NotSupportedException();
        public VtChSeriesType get_TypeByChartType(VtChChartType chartType) => throw new NotSupportedException();
    }

    /// <summary>Index -1 stands for every point of the series.</summary>
    internal class DataPointsPart : DataPoints
    {
        private readonly Parts<short, DataPointPart> m_Points = new Parts<short, DataPointPart>();
        /// <summary>
        /// Here -1 is just another key: what is set on it is not seen through points 1, 2 and on,
        /// which start with their own empty parts, unlike the real control, where it applies to
        /// every point.
        /// </summary>
        public DataPoint this[short Index] => m_Points.Part(Index);
        public DataPoint get__Item(short Index) => this[Index];
        public IEnumerator GetEnumerator() => m_Points.Values.GetEnumerator();
    }

    internal class DataPointPart : DataPoint
    {
        public Brush Brush { get; } = new BrushPart();
        public DataPointLabel DataPointLabel { get; } = new DataPointLabelPart();
        public void ResetCustom() => throw new NotSupportedException();
        public void Select() => throw new NotSupportedException();
    }

    internal class DataPointLabelPart : DataPointLabel
    {
        public VtChLabelLocationType LocationType { get; set; }
        public string ValueFormat { get; set; }
        public VtFont VtFont { get; } = new VtFontPart();
        public TextLayout TextLayout { get; } = new TextLayoutPart();
        public void ResetCustomLabel() => throw new NotSupportedException();
        public void Select() => throw new NotSupportedException();
    }

    internal class TextLayoutPart : TextLayout
    {
        public VtOrientation Orientation { get; set; }
    }

    internal class VtFontPart : VtFont
    {
        public float Size { get; set; }
        public int Style { get; set; }
        public VtColor VtColor { get; } = new VtColorPart();
    }

    internal class VtColorPart : VtColor
    {
        public short Red { get; private set; }
        public short Green { get; private set; }
        public short Blue { get; private set; }
        public void Set(short Red, short Green, short Blue) { this.Red = Red; this.Green = Green; this.Blue = Blue; }
    }

    internal class BrushPart : Brush
    {
        public VtColor FillColor { get; } = new VtColorPart();
    }

    internal class BackdropPart : Backdrop
    {
        public Fill Fill { get; } = new FillPart();
    }

    internal class FillPart : Fill
    {
        public VtFillStyle Style { get; set; }
        public Brush Brush { get; } = new BrushPart();
    }

    internal class LegendPart : Legend
    {
        public Location Location { get; } = new LocationPart();
        public void Select() => throw new NotSupportedException();
    }

    internal class LocationPart : Location
    {
        public VtChLocationType LocationType { get; set; }
        public bool Visible { get; set; }
    }

    internal class TitlePart : Title
    {
        public VtFont VtFont { get; } = new VtFontPart();
        public void Select() => throw new NotSupportedException();
    }
}
