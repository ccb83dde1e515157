namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's PointLabelUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_PointLabelUpdatedEvent {
		public short series;
		public short dataPoint;
		public short updateFlags;

		public _DMSChartEvents_PointLabelUpdatedEvent(short series, short dataPoint, short updateFlags) {
			this.series = series;
			this.dataPoint = dataPoint;
			this.updateFlags = updateFlags;
		}
	}
}
