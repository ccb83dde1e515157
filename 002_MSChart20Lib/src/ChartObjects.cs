namespace MSChart20Lib
{
    /// <summary>
    /// The chart's objects that are reached only through other objects, with the members the
    /// chart window calls: Plot.Axis(id).AxisTitle, the axis Labels, a series' Brush and label
    /// layout, the plot's Backdrop.Fill and the legend's Location.
    /// </summary>
    public interface Plot
    {
        Axis Axis(VtChAxisId axisID);
        SeriesCollection SeriesCollection { get; }
        Backdrop Backdrop { get; }
    }

    public interface Axis
    {
        AxisTitle AxisTitle { get; }
        Labels Labels { get; }
    }

    public interface AxisTitle
    {
        string Text { get; set; }
        VtFont VtFont { get; }
    }

    public interface Label
    {
        VtFont VtFont { get; }
    }

    /// <summary>
    /// Style holds VtFontStyle flags, which may be combined.
    /// </summary>
    public interface VtFont
    {
        float Size { get; set; }
        int Style { get; set; }
        VtColor VtColor { get; }
    }

    public interface TextLayout
    {
        VtOrientation Orientation { get; set; }
    }

    public interface Brush
    {
        VtColor FillColor { get; }
    }

    public interface Backdrop
    {
        Fill Fill { get; }
    }

    public interface Fill
    {
        VtFillStyle Style { get; set; }
        Brush Brush { get; }
    }

    public interface Location
    {
        VtChLocationType LocationType { get; set; }
        bool Visible { get; set; }
    }
}
