namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's ChartUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_ChartUpdatedEvent {
		public short updateFlags;

		public _DMSChartEvents_ChartUpdatedEvent(short updateFlags) {
			this.updateFlags = updateFlags;
		}
	}
}
