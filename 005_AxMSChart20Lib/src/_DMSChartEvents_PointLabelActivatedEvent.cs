namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's PointLabelActivated event; the fields go back to the control after the
	/// handlers have run. A handler sets cancel to stop the chart acting on the event.
	/// </summary>
	public class _DMSChartEvents_PointLabelActivatedEvent {
		public short series;
		public short dataPoint;
		public short mouseFlags;
		public short cancel;

		public _DMSChartEvents_PointLabelActivatedEvent(short series, short dataPoint, short mouseFlags) {
			this.series = series;
			this.dataPoint = dataPoint;
			this.mouseFlags = mouseFlags;
		}
	}
}
