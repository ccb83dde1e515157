namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's LegendUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_LegendUpdatedEvent {
		public short updateFlags;

		public _DMSChartEvents_LegendUpdatedEvent(short updateFlags) {
			this.updateFlags = updateFlags;
		}
	}
}
