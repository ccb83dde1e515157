namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's SeriesUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_SeriesUpdatedEvent {
		public short series;
		public short updateFlags;

		public _DMSChartEvents_SeriesUpdatedEvent(short series, short updateFlags) {
			this.series = series;
			this.updateFlags = updateFlags;
		}
	}
}
