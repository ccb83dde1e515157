namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's SeriesActivated event; the fields go back to the control after the
	/// handlers have run. A handler sets cancel to stop the chart acting on the event.
	/// </summary>
	public class _DMSChartEvents_SeriesActivatedEvent {
		public short series;
		public short mouseFlags;
		public short cancel;

		public _DMSChartEvents_SeriesActivatedEvent(short series, short mouseFlags) {
			this.series = series;
			this.mouseFlags = mouseFlags;
		}
	}
}
