/*
 * Hosts the chart ActiveX control in a Windows Forms AxHost and exposes its members as .NET
 * properties, methods and events. The constructor calls AttachInterfaces, which fills the ocx
 * field. Each property and method then forwards to ocx, and all but Enabled and DataSource throw
 * InvalidActiveXStateException while ocx is null. Events flow the other way: CreateSink connects
 * an AxMSChartEventMulticaster to the control's _DMSChartEvents connection point, and the internal
 * RaiseOn methods invoke the handlers kept in one delegate field per event. On any platform other
 * than Win32NT, handle creation, focus, mnemonics and painting are routed around AxHost.
 */
namespace AxMSChart20Lib
{
    using System;
    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.Reflection;
    using System.Reflection.Emit;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    /// <summary>
    /// The CLSID in this attribute and the string passed to the base constructor name the same
    /// control and must be kept equal. DefaultEvent makes a designer double-click wire
    /// ChartSelected, and DefaultProperty points the property grid at ChartData.
    /// </summary>
    [ClsidAttribute("{3a2b370c-ba0a-11d1-b137-0000f8753f5d}"), DesignTimeVisible(true), DefaultEvent("ChartSelected"), DefaultProperty("ChartData")]
    public class AxMSChart : AxHost
    {
		/// <summary>
		/// Null until AttachInterfaces obtains the control, and left null if that fails. The
		/// properties and methods test it before use, so a failed attach shows up as
		/// InvalidActiveXStateException on first access rather than as a NullReferenceException.
		/// </summary>
		private MSChart20Lib._DMSChart ocx;
		/// <summary>
		/// Built in CreateSink with a reference back to this control, then handed to the connection
		/// point as the object that receives the control's events.
		/// </summary>
		private AxMSChartEventMulticaster eventMulticaster;
		/// <summary>
		/// Holds the connection made in CreateSink, and DetachSink disconnects through it. It stays
		/// null if CreateSink failed before the connection was made.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;
		/// <summary>
		/// The DataSource setter writes here first, whatever the state of ocx, and the getter reads
		/// only from here. The value therefore survives until OnInPlaceActive can hand it to the
		/// control.
		/// </summary>
		private msdatasrc.DataSource axDataSource = null;

		/// <summary>
		/// One delegate field per event, null while nothing is subscribed. Each field is changed
		/// only by its event's add and remove accessors and read only by its RaiseOn method, so
		/// renaming one means changing all three places.
		/// </summary>
		private _DMSChartEvents_MouseUpEventHandler mouseUpHandlers = null;
		private _DMSChartEvents_MouseMoveEventHandler mouseMoveHandlers = null;
		private _DMSChartEvents_MouseDownEventHandler mouseDownHandlers = null;
		private _DMSChartEvents_KeyUpEventHandler keyUpHandlers = null;
		private _DMSChartEvents_KeyPressEventHandler keyPressHandlers = null;
		private _DMSChartEvents_KeyDownEventHandler keyDownHandlers = null;
		/// <summary>
		/// Backing field for DblClick. clickHandlers backs ClickEvent and donePaintingHandlers backs
		/// DonePainting.
		/// </summary>
		private System.EventHandler dblClickHandlers = null;
		private System.EventHandler clickHandlers = null;
		private System.EventHandler donePaintingHandlers = null;
		private _DMSChartEvents_DataUpdatedEventHandler dataUpdatedHandlers = null;
		private _DMSChartEvents_TitleUpdatedEventHandler titleUpdatedHandlers = null;
		private _DMSChartEvents_SeriesUpdatedEventHandler seriesUpdatedHandlers = null;
		private _DMSChartEvents_PointLabelUpdatedEventHandler pointLabelUpdatedHandlers = null;
		private _DMSChartEvents_PointUpdatedEventHandler pointUpdatedHandlers = null;
		private _DMSChartEvents_PlotUpdatedEventHandler plotUpdatedHandlers = null;
		private _DMSChartEvents_LegendUpdatedEventHandler legendUpdatedHandlers = null;
		private _DMSChartEvents_FootnoteUpdatedEventHandler footnoteUpdatedHandlers = null;
		private _DMSChartEvents_ChartUpdatedEventHandler chartUpdatedHandlers = null;
		private _DMSChartEvents_AxisTitleUpdatedEventHandler axisTitleUpdatedHandlers = null;
		private _DMSChartEvents_AxisLabelUpdatedEventHandler axisLabelUpdatedHandlers = null;
		private _DMSChartEvents_AxisUpdatedEventHandler axisUpdatedHandlers = null;
		private _DMSChartEvents_SeriesActivatedEventHandler seriesActivatedHandlers = null;
		private _DMSChartEvents_PointLabelActivatedEventHandler pointLabelActivatedHandlers = null;
		private _DMSChartEvents_PointActivatedEventHandler pointActivatedHandlers = null;
		private _DMSChartEvents_AxisTitleActivatedEventHandler axisTitleActivatedHandlers = null;
		private _DMSChartEvents_AxisLabelActivatedEventHandler axisLabelActivatedHandlers = null;
		private _DMSChartEvents_AxisActivatedEventHandler axisActivatedHandlers = null;
		private _DMSChartEvents_PlotActivatedEventHandler plotActivatedHandlers = null;
		private _DMSChartEvents_LegendActivatedEventHandler legendActivatedHandlers = null;
		private _DMSChartEvents_FootnoteActivatedEventHandler footnoteActivatedHandlers = null;
		private _DMSChartEvents_TitleActivatedEventHandler titleActivatedHandlers = null;
		private _DMSChartEvents_ChartActivatedEventHandler chartActivatedHandlers = null;
		private _DMSChartEvents_SeriesSelectedEventHandler seriesSelectedHandlers = null;
		private _DMSChartEvents_PointLabelSelectedEventHandler pointLabelSelectedHandlers = null;
		private _DMSChartEvents_PointSelectedEventHandler pointSelectedHandlers = null;
		private _DMSChartEvents_AxisTitleSelectedEventHandler axisTitleSelectedHandlers = null;
		private _DMSChartEvents_AxisLabelSelectedEventHandler axisLabelSelectedHandlers = null;
		private _DMSChartEvents_AxisSelectedEventHandler axisSelectedHandlers = null;
		private _DMSChartEvents_PlotSelectedEventHandler plotSelectedHandlers = null;
		private _DMSChartEvents_LegendSelectedEventHandler legendSelectedHandlers = null;
		private _DMSChartEvents_FootnoteSelectedEventHandler footnoteSelectedHandlers = null;
		private _DMSChartEvents_TitleSelectedEventHandler titleSelectedHandlers = null;
		private _DMSChartEvents_ChartSelectedEventHandler chartSelectedHandlers = null;
		private _DMSChartEvents_OLEDragDropEventHandler oleDragDropHandlers = null;
		private _DMSChartEvents_OLEDragOverEventHandler oleDragOverHandlers = null;
		private _DMSChartEvents_OLECompleteDragEventHandler oleCompleteDragHandlers = null;
		private _DMSChartEvents_OLESetDataEventHandler oleSetDataHandlers = null;
		private _DMSChartEvents_OLEGiveFeedbackEventHandler oleGiveFeedbackHandlers = null;
		private _DMSChartEvents_OLEStartDragEventHandler oleStartDragHandlers = null;
		/// <summary>
		/// The base constructor takes the same CLSID as the class attribute, written without
		/// braces, and AxHost uses it to identify the control to create.
		/// </summary>
		public AxMSChart() : base("3a2b370c-ba0a-11d1-b137-0000f8753f5d") 
        {
            // AxHost calls this delegate when its about box is requested. AboutBox then forwards
            // to ocx, so asking for it before the control is attached throws
            // InvalidActiveXStateException.
            SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
            // Mono's AxHost never calls AttachInterfaces, so it is called here, once, as the
            // control is made.
            AttachInterfaces();
            // Off Windows, Mono's AxHost can't take the focus (its focus and key handling throw
            // NotImplementedException), so the chart takes none.
            if (!onWindows)
                SetStyle(ControlStyles.Selectable, false);
        }

        #region Properties

				/// <summary>
				/// Like most properties here, the getter and setter throw
				/// InvalidActiveXStateException when ocx is null, naming the property and whether
				/// it was a get or a set. Otherwise they read or write the control directly, with
				/// no caching on this side. Hidden serialization keeps the designer from writing
				/// the value into generated code, so the value lives only in the control's own
				/// state.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1)]
				public virtual bool AutoIncrement {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AutoIncrement", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.AutoIncrement;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AutoIncrement", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.AutoIncrement = value;
					}
				}
				
				/// <summary>
				/// Because no value is stored on the .NET side, a read returns whatever the control
				/// holds at that moment, including any change the control made to itself.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)]
				public virtual bool RandomFill {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RandomFill", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.RandomFill;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RandomFill", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.RandomFill = value;
					}
				}
				
				/// <summary>
				/// The lower-case name matches the member on ocx and is used as written. The
				/// VtChChartType enumeration comes from the chart library.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(3)]
				public virtual MSChart20Lib.VtChChartType chartType {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("chartType", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.chartType;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("chartType", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.chartType = value;
					}
				}
				
				/// <summary>
				/// Column, and the other index and count properties, are short, matching the
				/// control's interface. A C# int must be cast, and an unchecked cast wraps:
				/// (short)40000 becomes -25536, and that value is what reaches the control.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(4)]
				public virtual short Column {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Column", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Column;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Column", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.Column = value;
					}
				}
				
				/// <summary>
				/// The setter passes the count straight through; no range check is made here.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(5)]
				public virtual short ColumnCount {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnCount", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.ColumnCount;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnCount", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.ColumnCount = value;
					}
				}
				
				/// <summary>
				/// String properties hand the given string to the control unchanged; this wrapper
				/// adds no trimming, parsing or conversion.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(6)]
				public virtual string ColumnLabel {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnLabel", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.ColumnLabel;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnLabel", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.ColumnLabel = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(7)]
				public virtual short ColumnLabelCount {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnLabelCount", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.ColumnLabelCount;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnLabelCount", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.ColumnLabelCount = value;
					}
				}
				
				/// <summary>
				/// ColumnLabelIndex is forwarded with no check against ColumnLabelCount on this
				/// side; the same holds for RowLabelIndex and RowLabelCount.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(8)]
				public virtual short ColumnLabelIndex {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnLabelIndex", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.ColumnLabelIndex;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ColumnLabelIndex", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.ColumnLabelIndex = value;
					}
				}
				
				/// <summary>
				/// Data is exchanged as a plain string in both directions, with no parsing here.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(9)]
				public virtual string Data {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Data", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Data;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Data", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.Data = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)]
				public virtual string FootnoteText {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("FootnoteText", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.FootnoteText;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("FootnoteText", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.FootnoteText = value;
					}
				}
				
				/// <summary>
				/// Repaint is an ordinary forwarded flag. The wrapper does not repaint or
				/// invalidate its own window when the flag changes.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(11)]
				public virtual bool Repaint {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Repaint", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Repaint;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Repaint", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.Repaint = value;
					}
				}
				
				/// <summary>
				/// Row and RowCount mirror Column and ColumnCount: they hold short values and are
				/// forwarded without checks or caching.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(12)]
				public virtual short Row {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Row", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Row;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Row", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.Row = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(13)]
				public virtual short RowCount {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowCount", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.RowCount;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowCount", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.RowCount = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(14)]
				public virtual string RowLabel {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowLabel", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.RowLabel;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowLabel", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.RowLabel = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(15)]
				public virtual short RowLabelCount {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowLabelCount", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.RowLabelCount;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowLabelCount", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.RowLabelCount = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(16)]
				public virtual short RowLabelIndex {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowLabelIndex", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.RowLabelIndex;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("RowLabelIndex", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.RowLabelIndex = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(17)]
				public virtual short SeriesColumn {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("SeriesColumn", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.SeriesColumn;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("SeriesColumn", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.SeriesColumn = value;
					}
				}
				
				/// <summary>
				/// Because C# enums accept values outside their named members, an int cast to
				/// VtChSeriesType reaches the control unchecked.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(18)]
				public virtual MSChart20Lib.VtChSeriesType SeriesType {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("SeriesType", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.SeriesType;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("SeriesType", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.SeriesType = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(19)]
				public virtual bool ShowLegend {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ShowLegend", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.ShowLegend;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ShowLegend", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.ShowLegend = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(23)]
				public virtual MSChart20Lib.VtChDrawMode DrawMode {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("DrawMode", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.DrawMode;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("DrawMode", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.DrawMode = value;
					}
				}
				
				/// <summary>
				/// DispId -504 is the standard OLE id for a border style, and Bindable marks the
				/// property as a candidate for data binding in the designer.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true), DispId(-504)]
				public virtual MSChart20Lib.VtBorderStyle BorderStyle {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.BorderStyle;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.BorderStyle = value;
					}
				}
				
				/// <summary>
				/// Unlike the other properties, Enabled never throws. It reads from the control
				/// only when ocx exists and PropsValid reports the AxHost state usable, and
				/// otherwise falls back to the base Control value. For example, set it to false
				/// before attach and a read returns base's false; once attached with PropsValid
				/// true, reads come from ocx instead.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BindableAttribute(true), BrowsableAttribute(true), DispId(-514)]
				public override bool Enabled {
					get {
						if (((ocx != null) 
									&& PropsValid())) {
							return ocx.Enabled;
						}
						return base.Enabled;
					}
					// The base is updated first, so Windows Forms sees the change even with no
					// control attached. The value is then copied to ocx when ocx is present,
					// without the PropsValid test the getter uses.
					set {
						base.Enabled = value;
						if ((ocx != null)) {
							ocx.Enabled = value;
						}
					}
				}
				
				/// <summary>
				/// Read-only. DispId -515 is the standard OLE id for a window handle, which arrives
				/// here as the 32-bit int recorded by ComAliasName. Browsable(false) keeps it out
				/// of the property grid.
				/// </summary>
				[ComAliasNameAttribute("System.Int32"), BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-515)]
				public virtual int hWnd {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.hWnd;
					}
				}
				
				/// <summary>
				/// Title, Footnote, Backdrop, Legend, DataGrid and Plot return the control's own
				/// sub-objects, with no setter and no wrapping. Changes made through those objects
				/// go to the control without passing through this class.
				/// </summary>
				[BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(26)]
				public virtual MSChart20Lib.Title Title {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Title", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Title;
					}
				}
				
				[BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(27)]
				public virtual MSChart20Lib.Footnote Footnote {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Footnote", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Footnote;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(28)]
				public virtual string TitleText {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("TitleText", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.TitleText;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("TitleText", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.TitleText = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(29)]
				public virtual bool Stacking {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Stacking", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Stacking;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Stacking", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.Stacking = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(30)]
				public virtual MSChart20Lib.VtTextLengthType TextLengthType {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("TextLengthType", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.TextLengthType;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("TextLengthType", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.TextLengthType = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(32)]
				public virtual bool AllowSelections {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowSelections", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.AllowSelections;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowSelections", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.AllowSelections = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(33)]
				public virtual bool AllowSeriesSelection {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowSeriesSelection", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.AllowSeriesSelection;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowSeriesSelection", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.AllowSeriesSelection = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(34)]
				public virtual bool AllowDynamicRotation {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowDynamicRotation", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.AllowDynamicRotation;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowDynamicRotation", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.AllowDynamicRotation = value;
					}
				}
				
				/// <summary>
				/// ActiveSeriesCount has only a getter, is typed short, and, unlike the sub-object
				/// properties, carries no Browsable(false).
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(35)]
				public virtual short ActiveSeriesCount {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ActiveSeriesCount", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.ActiveSeriesCount;
					}
				}
				
				[BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(36)]
				public virtual MSChart20Lib.Backdrop Backdrop {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Backdrop", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Backdrop;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), BrowsableAttribute(false), DispId(38)]
				public virtual MSChart20Lib.Legend Legend {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Legend", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Legend;
					}
				}
				
				[BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(39)]
				public virtual MSChart20Lib.DataGrid DataGrid {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("DataGrid", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.DataGrid;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(40), BrowsableAttribute(false)]
				public virtual MSChart20Lib.Plot Plot {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Plot", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Plot;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(43)]
				public virtual bool AllowDithering {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowDithering", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.AllowDithering;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("AllowDithering", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.AllowDithering = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(45)]
				public virtual bool DoSetCursor {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("DoSetCursor", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.DoSetCursor;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("DoSetCursor", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.DoSetCursor = value;
					}
				}
				
				/// <summary>
				/// Chart3d has only a getter, so it can be read but not assigned through this
				/// wrapper.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(47)]
				public virtual bool Chart3d {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Chart3d", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Chart3d;
					}
				}
				
				/// <summary>
				/// DispId 0 is the OLE default-member id, matching DefaultProperty on the class.
				/// The value is typed object, so whatever the caller passes is handed to the
				/// control as it is.
				/// </summary>
				[BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0)]
				public virtual object ChartData {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ChartData", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.ChartData;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("ChartData", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.ChartData = value;
					}
				}
				
				/// <summary>
				/// Chart is read-only and typed int; nothing here interprets the value.
				/// </summary>
				[BrowsableAttribute(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(72)]
				public virtual int Chart {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("Chart", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.Chart;
					}
				}
				
				/// <summary>
				/// MousePointer uses the library's VtMousePointer enumeration. This code does not
				/// link it to Control.Cursor, so setting one leaves the other as it was.
				/// </summary>
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(74)]
				public virtual MSChart20Lib.VtMousePointer MousePointer {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.MousePointer;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("MousePointer", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.MousePointer = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1550)]
				public virtual MSChart20Lib.OLEDragConstants OLEDragMode {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.OLEDragMode;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("OLEDragMode", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.OLEDragMode = value;
					}
				}
				
				[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1551)]
				public virtual MSChart20Lib.OLEDropConstants OLEDropMode {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.OLEDropMode;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("OLEDropMode", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.OLEDropMode = value;
					}
				}
				
				/// <summary>
				/// DataSource has no null guard, and it is the only property here without Hidden
				/// serialization, so the designer may write it. The getter always returns the
				/// cached axDataSource and never reads back from ocx. The setter stores the value
				/// first, then forwards it only if ocx exists and PropsValid is true; otherwise
				/// OnInPlaceActive hands it over later. Null is stored and forwarded the same way
				/// as any other value.
				/// </summary>
				[DispId(71)]
				public virtual msdatasrc.DataSource DataSource {
					get {
						return this.axDataSource;
					}
					set {
						this.axDataSource = value;
						// The && stops before PropsValid when ocx is null, so the test never
						// touches a missing control.
						if (((this.ocx != null) 
									&& this.PropsValid())) {
							this.ocx.DataSource = value;
						}
					}
				}
				
				/// <summary>
				/// DataMember is not cached the way DataSource is. With no control attached, both
				/// get and set throw, so a data member cannot be set before the control is
				/// attached.
				/// </summary>
				[BindableAttribute(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(75)]
				public virtual string DataMember {
					get {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("DataMember", AxHost.ActiveXInvokeKind.PropertyGet);
						}
						return ocx.DataMember;
					}
					set {
						if ((ocx == null)) {
							throw new AxHost.InvalidActiveXStateException("DataMember", AxHost.ActiveXInvokeKind.PropertySet);
						}
						ocx.DataMember = value;
					}
				}

        #endregion

        #region Events

				/// <summary>
				/// Each event is declared with explicit accessors over its own delegate field.
				/// MethodImplOptions.Synchronized locks the instance during add and remove, so
				/// concurrent subscriptions do not lose updates to the field. Adding the same
				/// handler twice makes it run twice, and removing one that was never added leaves
				/// the field unchanged.
				/// </summary>
				public event _DMSChartEvents_MouseUpEventHandler MouseUpEvent {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { mouseUpHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { mouseUpHandlers -= value; }
				}
				
				public event _DMSChartEvents_MouseMoveEventHandler MouseMoveEvent {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { mouseMoveHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { mouseMoveHandlers -= value; }
				}
				
				public event _DMSChartEvents_MouseDownEventHandler MouseDownEvent {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { mouseDownHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { mouseDownHandlers -= value; }
				}
				
				/// <summary>
				/// The Event suffix on MouseUpEvent through KeyDownEvent, and on ClickEvent, keeps
				/// these names apart from Control's own MouseUp, MouseMove, MouseDown, KeyUp,
				/// KeyPress, KeyDown and Click events.
				/// </summary>
				public event _DMSChartEvents_KeyUpEventHandler KeyUpEvent {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { keyUpHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { keyUpHandlers -= value; }
				}
				
				public event _DMSChartEvents_KeyPressEventHandler KeyPressEvent {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { keyPressHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { keyPressHandlers -= value; }
				}
				
				public event _DMSChartEvents_KeyDownEventHandler KeyDownEvent {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { keyDownHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { keyDownHandlers -= value; }
				}
				
				/// <summary>
				/// DblClick, ClickEvent and DonePainting are stored in plain EventHandler fields named
				/// after them. Renaming one field means changing both its accessor and its
				/// Raise method.
				/// </summary>
				public event System.EventHandler DblClick {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { dblClickHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { dblClickHandlers -= value; }
				}
				
				/// <summary>
				/// DblClick needs no suffix because Control names its own event DoubleClick, while
				/// this one would otherwise share the name Click.
				/// </summary>
				public event System.EventHandler ClickEvent {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { clickHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { clickHandlers -= value; }
				}
				
				public event System.EventHandler DonePainting {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { donePaintingHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { donePaintingHandlers -= value; }
				}
				
				/// <summary>
				/// The Updated events carry the library's per-event argument types, so each has its
				/// own delegate type and field rather than a shared EventHandler.
				/// </summary>
				public event _DMSChartEvents_DataUpdatedEventHandler DataUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { dataUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { dataUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_TitleUpdatedEventHandler TitleUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { titleUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { titleUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_SeriesUpdatedEventHandler SeriesUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { seriesUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { seriesUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PointLabelUpdatedEventHandler PointLabelUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { pointLabelUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { pointLabelUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PointUpdatedEventHandler PointUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { pointUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { pointUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PlotUpdatedEventHandler PlotUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { plotUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { plotUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_LegendUpdatedEventHandler LegendUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { legendUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { legendUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_FootnoteUpdatedEventHandler FootnoteUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { footnoteUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { footnoteUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_ChartUpdatedEventHandler ChartUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { chartUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { chartUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisTitleUpdatedEventHandler AxisTitleUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisTitleUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisTitleUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisLabelUpdatedEventHandler AxisLabelUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisLabelUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisLabelUpdatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisUpdatedEventHandler AxisUpdated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisUpdatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisUpdatedHandlers -= value; }
				}
				
				/// <summary>
				/// The Activated events follow the same accessor shape. Each private field can only
				/// be invoked from inside this class, through its matching RaiseOn method.
				/// </summary>
				public event _DMSChartEvents_SeriesActivatedEventHandler SeriesActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { seriesActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { seriesActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PointLabelActivatedEventHandler PointLabelActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { pointLabelActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { pointLabelActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PointActivatedEventHandler PointActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { pointActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { pointActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisTitleActivatedEventHandler AxisTitleActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisTitleActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisTitleActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisLabelActivatedEventHandler AxisLabelActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisLabelActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisLabelActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisActivatedEventHandler AxisActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PlotActivatedEventHandler PlotActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { plotActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { plotActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_LegendActivatedEventHandler LegendActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { legendActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { legendActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_FootnoteActivatedEventHandler FootnoteActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { footnoteActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { footnoteActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_TitleActivatedEventHandler TitleActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { titleActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { titleActivatedHandlers -= value; }
				}
				
				public event _DMSChartEvents_ChartActivatedEventHandler ChartActivated {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { chartActivatedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { chartActivatedHandlers -= value; }
				}
				
				/// <summary>
				/// The Selected events mirror the Activated ones part for part. ChartSelected is
				/// the class's DefaultEvent.
				/// </summary>
				public event _DMSChartEvents_SeriesSelectedEventHandler SeriesSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { seriesSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { seriesSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PointLabelSelectedEventHandler PointLabelSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { pointLabelSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { pointLabelSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PointSelectedEventHandler PointSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { pointSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { pointSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisTitleSelectedEventHandler AxisTitleSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisTitleSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisTitleSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisLabelSelectedEventHandler AxisLabelSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisLabelSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisLabelSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_AxisSelectedEventHandler AxisSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { axisSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { axisSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_PlotSelectedEventHandler PlotSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { plotSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { plotSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_LegendSelectedEventHandler LegendSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { legendSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { legendSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_FootnoteSelectedEventHandler FootnoteSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { footnoteSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { footnoteSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_TitleSelectedEventHandler TitleSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { titleSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { titleSelectedHandlers -= value; }
				}
				
				public event _DMSChartEvents_ChartSelectedEventHandler ChartSelected {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { chartSelectedHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { chartSelectedHandlers -= value; }
				}
				
				/// <summary>
				/// The OLE events take the library's argument objects, which the RaiseOn methods
				/// pass to handlers unchanged.
				/// </summary>
				public event _DMSChartEvents_OLEDragDropEventHandler OLEDragDrop {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { oleDragDropHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { oleDragDropHandlers -= value; }
				}
				
				public event _DMSChartEvents_OLEDragOverEventHandler OLEDragOver {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { oleDragOverHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { oleDragOverHandlers -= value; }
				}
				
				public event _DMSChartEvents_OLECompleteDragEventHandler OLECompleteDrag {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { oleCompleteDragHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { oleCompleteDragHandlers -= value; }
				}
				
				public event _DMSChartEvents_OLESetDataEventHandler OLESetData {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { oleSetDataHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { oleSetDataHandlers -= value; }
				}
				
				public event _DMSChartEvents_OLEGiveFeedbackEventHandler OLEGiveFeedback {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { oleGiveFeedbackHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { oleGiveFeedbackHandlers -= value; }
				}
				
				public event _DMSChartEvents_OLEStartDragEventHandler OLEStartDrag {
					[MethodImpl(MethodImplOptions.Synchronized)]
					add { oleStartDragHandlers += value; }
					[MethodImpl(MethodImplOptions.Synchronized)]
					remove { oleStartDragHandlers -= value; }
				}

        #endregion

        #region Methods

				/// <summary>
				/// Each method here checks ocx first and throws InvalidActiveXStateException with
				/// MethodInvoke as the kind. None of them can therefore run before AttachInterfaces
				/// has succeeded.
				/// </summary>
				public virtual void OLEDrag() {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.OLEDrag();
				}
				
				/// <summary>
				/// The control fills all five out values. When ocx is null, the throw comes before
				/// any of them is assigned, which C# permits because that path never returns
				/// normally.
				/// </summary>
				public virtual void TwipsToChartPart(int xVal, int yVal, out short part, out short index1, out short index2, out short index3, out short index4) {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("TwipsToChartPart", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.TwipsToChartPart(xVal, yVal, out part, out index1, out index2, out index3, out index4);
				}
				
				/// <summary>
				/// Uses the same out-parameter shape as TwipsToChartPart, without the coordinates,
				/// and returns exactly what the control reports.
				/// </summary>
				public virtual void GetSelectedPart(out short part, out short index1, out short index2, out short index3, out short index4) {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("GetSelectedPart", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.GetSelectedPart(out part, out index1, out index2, out index3, out index4);
				}
				
				/// <summary>
				/// The part and index values go to the control as given; this wrapper neither
				/// checks them nor records the selection.
				/// </summary>
				public virtual void SelectPart(short part, short index1, short index2, short index3, short index4) {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("SelectPart", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.SelectPart(part, index1, index2, index3, index4);
				}
				
				public virtual void ToDefaults() {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("ToDefaults", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.ToDefaults();
				}
				
				/// <summary>
				/// The Ctl prefix keeps this name apart from Control's Layout event. The call
				/// itself goes to the control's Layout method.
				/// </summary>
				public virtual void CtlLayout() {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("CtlLayout", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.Layout();
				}
				
				public virtual void EditCopy() {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("EditCopy", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.EditCopy();
				}
				
				public virtual void EditPaste() {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("EditPaste", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.EditPaste();
				}
				
				/// <summary>
				/// Likewise, CtlRefresh calls the control's Refresh and leaves Control.Refresh,
				/// which redraws the host window, untouched.
				/// </summary>
				public virtual void CtlRefresh() {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.Refresh();
				}
				
				/// <summary>
				/// Also the target of the about-box delegate registered in the constructor.
				/// </summary>
				public virtual void AboutBox() {
					if ((this.ocx == null)) {
						throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
					}
					this.ocx.AboutBox();
				}

        #endregion

        #region UpgradeHelpers

        /// <summary>
        /// AxHost calls this to hook up events. Any exception here is swallowed: the properties and
        /// methods still work, but no event reaches the RaiseOn methods.
        /// </summary>
        override protected void CreateSink()
        {
            try
            {
				// The multicaster is created before the cookie so the connection has an object to
				// deliver to. If the cookie constructor then throws, eventMulticaster remains set
				// but unconnected, and cookie keeps its earlier value.
				eventMulticaster = new AxMSChartEventMulticaster(this);
				// typeof(_DMSChartEvents) picks which of the control's connection points to join,
				// and the multicaster is the sink registered for that interface.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(MSChart20Lib._DMSChartEvents));
            }
            catch(Exception)
            {
            }
        }


        /// <summary>
        /// Disconnects the cookie made in CreateSink. If that connection never happened, cookie is
        /// null, and the NullReferenceException is absorbed along with any other exception, so
        /// detaching never throws.
        /// </summary>
        override protected void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch(Exception)
            {
            }
        }

        // Mono's AxHost makes windows, and handles focus and mnemonics, only on Windows.
        private static readonly bool onWindows = Environment.OSVersion.Platform == PlatformID.Win32NT;

        // Off Windows, Mono's AxHost.CreateHandle throws NotSupportedException: the chart gets a
        // plain Control window instead, through Control.CreateHandle called directly, which C#
        // can't write past an override.
        private static readonly Action<Control> controlCreateHandle = ControlCreateHandle();

        /// <summary>
        /// Emits a small method that calls Control.CreateHandle on its argument with a non-virtual
        /// call. A base call from this class can only reach AxHost's override, and a virtual call
        /// would come back to this class's CreateHandle and recurse. The method is built once, in
        /// the static field initializer, on every platform.
        /// </summary>
        private static Action<Control> ControlCreateHandle()
        {
            // The owner type and the final true let the dynamic method skip visibility checks,
            // which is what allows it to call the protected Control.CreateHandle.
            DynamicMethod method = new DynamicMethod("CreateHandle", null, new Type[] { typeof(Control) }, typeof(AxMSChart), true);
            ILGenerator il = method.GetILGenerator();
            // In a static dynamic method, argument 0 is the Control passed to the delegate.
            il.Emit(OpCodes.Ldarg_0);
            // Instance and NonPublic are needed because CreateHandle is protected. Using Call
            // rather than Callvirt fixes the target to Control's own body.
            il.Emit(OpCodes.Call, typeof(Control).GetMethod("CreateHandle", BindingFlags.Instance | BindingFlags.NonPublic));
            il.Emit(OpCodes.Ret);
            // The delegate type Action<Control> matches the single Control parameter and the void
            // return given to the DynamicMethod.
            return (Action<Control>)method.CreateDelegate(typeof(Action<Control>));
        }

        /// <summary>
        /// The choice rests on onWindows, which is fixed once per process, so a control always
        /// takes the same path.
        /// </summary>
        override protected void CreateHandle()
        {
            if (onWindows)
                base.CreateHandle();
            else
                controlCreateHandle(this);
        }

        // Off Windows, Mono's AxHost.ProcessMnemonic throws NotImplementedException (on any
        // Alt+key in the form): the chart has no mnemonics there.
        override protected bool ProcessMnemonic(char charCode)
        {
            // The && short-circuits, so off Windows the base method is never entered. It returns
            // false, telling Windows Forms the character was not handled as a mnemonic.
            return onWindows && base.ProcessMnemonic(charCode);
        }

        // Off Windows, Mono's AxHost hands every message straight to DefWndProc, which paints
        // nothing: the chart's window is cleared to its BackColor when it is to be painted.
        override protected void WndProc(ref Message m)
        {
            // The Graphics is disposed by the using block before the message moves on. The paint
            // message still reaches base.WndProc afterwards, like every other message, and on
            // Windows this branch is skipped.
            if (!onWindows && m.Msg == 0x000F) // WM_PAINT
                using (System.Drawing.Graphics g = CreateGraphics())
                    g.Clear(BackColor);
            base.WndProc(ref m);
        }

        /// <summary>
        /// The constructor calls this. GetOcx's result is used when it is not null; otherwise the
        /// control is created by ProgId through Visual Basic's CreateObject. The cast throws
        /// InvalidCastException if the object lacks _DMSChart. That exception, like any other here,
        /// is swallowed and leaves ocx null, so later member access throws
        /// InvalidActiveXStateException.
        /// </summary>
        override protected void AttachInterfaces()
        {
            try
            {
				// Where AxHost made no control (Mono: GetOcx() gives nothing), the control is made
				// by its ProgId; under Mono that finds the chart's stand-in beside this assembly.
				ocx = (MSChart20Lib._DMSChart)(GetOcx() ?? Microsoft.VisualBasic.Interaction.CreateObject("MSChart20Lib.MSChart.2"));
            }
            catch(Exception)
            {
            }
        }


		/// <summary>
		/// Invokes the subscribed handlers in the order they were added, passing sender and e
		/// through untouched; with no subscriber it does nothing. If a handler throws, later
		/// handlers are skipped and the exception propagates to whoever raised the event.
		/// </summary>
		internal void RaiseOnMouseUpEvent(object sender, _DMSChartEvents_MouseUpEvent e)
		{
			if((mouseUpHandlers != null))
			{
				mouseUpHandlers(sender, e);
			}
		}
		
		internal void RaiseOnMouseMoveEvent(object sender, _DMSChartEvents_MouseMoveEvent e)
		{
			if((mouseMoveHandlers != null))
			{
				mouseMoveHandlers(sender, e);
			}
		}
		
		internal void RaiseOnMouseDownEvent(object sender, _DMSChartEvents_MouseDownEvent e)
		{
			if((mouseDownHandlers != null))
			{
				mouseDownHandlers(sender, e);
			}
		}
		
		/// <summary>
		/// Delegates are immutable, so the handler list is fixed when the field is read for the
		/// call. A handler added during a dispatch first runs on the next one.
		/// </summary>
		internal void RaiseOnKeyUpEvent(object sender, _DMSChartEvents_KeyUpEvent e)
		{
			if((keyUpHandlers != null))
			{
				keyUpHandlers(sender, e);
			}
		}
		
		internal void RaiseOnKeyPressEvent(object sender, _DMSChartEvents_KeyPressEvent e)
		{
			if((keyPressHandlers != null))
			{
				keyPressHandlers(sender, e);
			}
		}
		
		internal void RaiseOnKeyDownEvent(object sender, _DMSChartEvents_KeyDownEvent e)
		{
			if((keyDownHandlers != null))
			{
				keyDownHandlers(sender, e);
			}
		}
		
		/// <summary>
		/// Raised through dblClickHandlers, which backs the DblClick event.
		/// </summary>
		internal void RaiseOnDblClick(object sender, System.EventArgs e)
		{
			if((dblClickHandlers != null))
			{
				dblClickHandlers(sender, e);
			}
		}
		
		/// <summary>
		/// Raised through clickHandlers, which backs ClickEvent.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, System.EventArgs e)
		{
			if((clickHandlers != null))
			{
				clickHandlers(sender, e);
			}
		}
		
		/// <summary>
		/// Raised through donePaintingHandlers, which backs DonePainting.
		/// </summary>
		internal void RaiseOnDonePainting(object sender, System.EventArgs e)
		{
			if((donePaintingHandlers != null))
			{
				donePaintingHandlers(sender, e);
			}
		}
		
		/// <summary>
		/// The raise methods for the library's own event types add nothing to the arguments: e is
		/// the same object the caller built.
		/// </summary>
		internal void RaiseOnDataUpdated(object sender, _DMSChartEvents_DataUpdatedEvent e)
		{
			if((dataUpdatedHandlers != null))
			{
				dataUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnTitleUpdated(object sender, _DMSChartEvents_TitleUpdatedEvent e)
		{
			if((titleUpdatedHandlers != null))
			{
				titleUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnSeriesUpdated(object sender, _DMSChartEvents_SeriesUpdatedEvent e)
		{
			if((seriesUpdatedHandlers != null))
			{
				seriesUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPointLabelUpdated(object sender, _DMSChartEvents_PointLabelUpdatedEvent e)
		{
			if((pointLabelUpdatedHandlers != null))
			{
				pointLabelUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPointUpdated(object sender, _DMSChartEvents_PointUpdatedEvent e)
		{
			if((pointUpdatedHandlers != null))
			{
				pointUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPlotUpdated(object sender, _DMSChartEvents_PlotUpdatedEvent e)
		{
			if((plotUpdatedHandlers != null))
			{
				plotUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnLegendUpdated(object sender, _DMSChartEvents_LegendUpdatedEvent e)
		{
			if((legendUpdatedHandlers != null))
			{
				legendUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnFootnoteUpdated(object sender, _DMSChartEvents_FootnoteUpdatedEvent e)
		{
			if((footnoteUpdatedHandlers != null))
			{
				footnoteUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnChartUpdated(object sender, _DMSChartEvents_ChartUpdatedEvent e)
		{
			if((chartUpdatedHandlers != null))
			{
				chartUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisTitleUpdated(object sender, _DMSChartEvents_AxisTitleUpdatedEvent e)
		{
			if((axisTitleUpdatedHandlers != null))
			{
				axisTitleUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisLabelUpdated(object sender, _DMSChartEvents_AxisLabelUpdatedEvent e)
		{
			if((axisLabelUpdatedHandlers != null))
			{
				axisLabelUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisUpdated(object sender, _DMSChartEvents_AxisUpdatedEvent e)
		{
			if((axisUpdatedHandlers != null))
			{
				axisUpdatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnSeriesActivated(object sender, _DMSChartEvents_SeriesActivatedEvent e)
		{
			if((seriesActivatedHandlers != null))
			{
				seriesActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPointLabelActivated(object sender, _DMSChartEvents_PointLabelActivatedEvent e)
		{
			if((pointLabelActivatedHandlers != null))
			{
				pointLabelActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPointActivated(object sender, _DMSChartEvents_PointActivatedEvent e)
		{
			if((pointActivatedHandlers != null))
			{
				pointActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisTitleActivated(object sender, _DMSChartEvents_AxisTitleActivatedEvent e)
		{
			if((axisTitleActivatedHandlers != null))
			{
				axisTitleActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisLabelActivated(object sender, _DMSChartEvents_AxisLabelActivatedEvent e)
		{
			if((axisLabelActivatedHandlers != null))
			{
				axisLabelActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisActivated(object sender, _DMSChartEvents_AxisActivatedEvent e)
		{
			if((axisActivatedHandlers != null))
			{
				axisActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPlotActivated(object sender, _DMSChartEvents_PlotActivatedEvent e)
		{
			if((plotActivatedHandlers != null))
			{
				plotActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnLegendActivated(object sender, _DMSChartEvents_LegendActivatedEvent e)
		{
			if((legendActivatedHandlers != null))
			{
				legendActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnFootnoteActivated(object sender, _DMSChartEvents_FootnoteActivatedEvent e)
		{
			if((footnoteActivatedHandlers != null))
			{
				footnoteActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnTitleActivated(object sender, _DMSChartEvents_TitleActivatedEvent e)
		{
			if((titleActivatedHandlers != null))
			{
				titleActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnChartActivated(object sender, _DMSChartEvents_ChartActivatedEvent e)
		{
			if((chartActivatedHandlers != null))
			{
				chartActivatedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnSeriesSelected(object sender, _DMSChartEvents_SeriesSelectedEvent e)
		{
			if((seriesSelectedHandlers != null))
			{
				seriesSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPointLabelSelected(object sender, _DMSChartEvents_PointLabelSelectedEvent e)
		{
			if((pointLabelSelectedHandlers != null))
			{
				pointLabelSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPointSelected(object sender, _DMSChartEvents_PointSelectedEvent e)
		{
			if((pointSelectedHandlers != null))
			{
				pointSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisTitleSelected(object sender, _DMSChartEvents_AxisTitleSelectedEvent e)
		{
			if((axisTitleSelectedHandlers != null))
			{
				axisTitleSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisLabelSelected(object sender, _DMSChartEvents_AxisLabelSelectedEvent e)
		{
			if((axisLabelSelectedHandlers != null))
			{
				axisLabelSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnAxisSelected(object sender, _DMSChartEvents_AxisSelectedEvent e)
		{
			if((axisSelectedHandlers != null))
			{
				axisSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnPlotSelected(object sender, _DMSChartEvents_PlotSelectedEvent e)
		{
			if((plotSelectedHandlers != null))
			{
				plotSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnLegendSelected(object sender, _DMSChartEvents_LegendSelectedEvent e)
		{
			if((legendSelectedHandlers != null))
			{
				legendSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnFootnoteSelected(object sender, _DMSChartEvents_FootnoteSelectedEvent e)
		{
			if((footnoteSelectedHandlers != null))
			{
				footnoteSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnTitleSelected(object sender, _DMSChartEvents_TitleSelectedEvent e)
		{
			if((titleSelectedHandlers != null))
			{
				titleSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnChartSelected(object sender, _DMSChartEvents_ChartSelectedEvent e)
		{
			if((chartSelectedHandlers != null))
			{
				chartSelectedHandlers(sender, e);
			}
		}
		
		internal void RaiseOnOLEDragDrop(object sender, _DMSChartEvents_OLEDragDropEvent e)
		{
			if((oleDragDropHandlers != null))
			{
				oleDragDropHandlers(sender, e);
			}
		}
		
		internal void RaiseOnOLEDragOver(object sender, _DMSChartEvents_OLEDragOverEvent e)
		{
			if((oleDragOverHandlers != null))
			{
				oleDragOverHandlers(sender, e);
			}
		}
		
		internal void RaiseOnOLECompleteDrag(object sender, _DMSChartEvents_OLECompleteDragEvent e)
		{
			if((oleCompleteDragHandlers != null))
			{
				oleCompleteDragHandlers(sender, e);
			}
		}
		
		internal void RaiseOnOLESetData(object sender, _DMSChartEvents_OLESetDataEvent e)
		{
			if((oleSetDataHandlers != null))
			{
				oleSetDataHandlers(sender, e);
			}
		}
		
		internal void RaiseOnOLEGiveFeedback(object sender, _DMSChartEvents_OLEGiveFeedbackEvent e)
		{
			if((oleGiveFeedbackHandlers != null))
			{
				oleGiveFeedbackHandlers(sender, e);
			}
		}
		
		internal void RaiseOnOLEStartDrag(object sender, _DMSChartEvents_OLEStartDragEvent e)
		{
			if((oleStartDragHandlers != null))
			{
				oleStartDragHandlers(sender, e);
			}
		}

        #endregion
		
		/// <summary>
		/// Runs AxHost's in-place activation first, then hands the cached DataSource to the control
		/// if one was set. This covers a source assigned while ocx was missing or PropsValid was
		/// false. Unlike the setter, a null axDataSource is not forwarded here.
		/// </summary>
		protected override void OnInPlaceActive()
		{
			base.OnInPlaceActive();
			if (axDataSource != null)
				ocx.DataSource = axDataSource;
		}
	}

}
