namespace MSChart20Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interfaces: each one names a chart object by its default interface, as
    /// Weighting does, and carries the members of that object that the chart window reaches.
    /// </summary>
    [CoClass(typeof(CoorClass)), Guid("E9E074C9-BA0A-11D1-B137-0000F8753F5D")]
    public interface Coor : IVcCoor { }

    [CoClass(typeof(DataGridClass)), Guid("E9E074EA-BA0A-11D1-B137-0000F8753F5D")]
    public interface DataGrid : IVcDataGrid { }

    [CoClass(typeof(DataObjectClass)), Guid("2334D2B1-713E-11CF-8AE5-00AA00C00905")]
    public interface DataObject : IVBDataObject { }

    [CoClass(typeof(DataObjectFilesClass)), Guid("2334D2B3-713E-11CF-8AE5-00AA00C00905")]
    public interface DataObjectFiles : IVBDataObjectFiles { }

    [CoClass(typeof(DataPointClass)), Guid("E9E0750E-BA0A-11D1-B137-0000F8753F5D")]
    public interface DataPoint : IVcDataPoint
    {
        Brush Brush { get; }
        DataPointLabel DataPointLabel { get; }
    }

    [CoClass(typeof(DataPointLabelClass)), Guid("E9E0750C-BA0A-11D1-B137-0000F8753F5D")]
    public interface DataPointLabel : IVcDataPointLabel
    {
        VtChLabelLocationType LocationType { get; set; }
        string ValueFormat { get; set; }
        VtFont VtFont { get; }
        TextLayout TextLayout { get; }
    }

    /// <summary>
    /// Item is the default member, so DataPoints(-1) reaches every point of a series at once.
    /// </summary>
    [CoClass(typeof(DataPointsClass)), Guid("E9E0752A-BA0A-11D1-B137-0000F8753F5D")]
    public interface DataPoints : IVcDataPoints
    {
        DataPoint this[short Index] { get; }
    }

    [CoClass(typeof(FootnoteClass)), Guid("E9E074E6-BA0A-11D1-B137-0000F8753F5D")]
    public interface Footnote : IVcFootnote { }

    [CoClass(typeof(LCoorClass)), Guid("E9E074CB-BA0A-11D1-B137-0000F8753F5D")]
    public interface LCoor : IVcLCoor { }

    /// <summary>
    /// Item is the default member and counts from 1.
    /// </summary>
    [CoClass(typeof(LabelsClass)), Guid("E9E0750A-BA0A-11D1-B137-0000F8753F5D")]
    public interface Labels : IVcLabels
    {
        short Count { get; }
        Label this[short LabelIndex] { get; }
    }

    [CoClass(typeof(LegendClass)), Guid("E9E074E8-BA0A-11D1-B137-0000F8753F5D")]
    public interface Legend : IVcLegend
    {
        Location Location { get; }
    }

    [CoClass(typeof(LightSourceClass)), Guid("E9E074EC-BA0A-11D1-B137-0000F8753F5D")]
    public interface LightSource : IVcLightSource { }

    [CoClass(typeof(LightSourcesClass)), Guid("E9E074EE-BA0A-11D1-B137-0000F8753F5D")]
    public interface LightSources : IVcLightSources { }

    [CoClass(typeof(SeriesClass)), Guid("E9E07511-BA0A-11D1-B137-0000F8753F5D")]
    public interface Series : IVcSeries
    {
        DataPoints DataPoints { get; }
    }

    /// <summary>
    /// Item is the default member and counts from 1.
    /// </summary>
    [CoClass(typeof(SeriesCollectionClass)), Guid("E9E07513-BA0A-11D1-B137-0000F8753F5D")]
    public interface SeriesCollection : IVcSeriesCollection
    {
        Series this[short Index] { get; }
    }

    [CoClass(typeof(TitleClass)), Guid("E9E074E4-BA0A-11D1-B137-0000F8753F5D")]
    public interface Title : IVcTitle
    {
        VtFont VtFont { get; }
    }

    [CoClass(typeof(View3dClass)), Guid("E9E074F2-BA0A-11D1-B137-0000F8753F5D")]
    public interface View3d : IVcView3d { }

    [CoClass(typeof(VtColorClass)), Guid("E9E074CF-BA0A-11D1-B137-0000F8753F5D")]
    public interface VtColor : IVcColor { }

    /// <summary>
    /// The chart control itself: its properties and methods, and its events.
    /// </summary>
    [CoClass(typeof(MSChartClass)), Guid("3A2B370A-BA0A-11D1-B137-0000F8753F5D")]
    public interface MSChart : _DMSChart, _DMSChartEvents_Event { }
}
