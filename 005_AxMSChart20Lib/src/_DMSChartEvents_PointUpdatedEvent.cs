namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's PointUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_PointUpdatedEvent {
		public short series;
		public short dataPoint;
		public short updateFlags;

		public _DMSChartEvents_PointUpdatedEvent(short series, short dataPoint, short updateFlags) {
			this.series = series;
			this.dataPoint = dataPoint;
			this.updateFlags = updateFlags;
		}
	}
}
