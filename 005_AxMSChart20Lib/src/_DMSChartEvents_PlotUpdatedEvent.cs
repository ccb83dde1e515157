namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's PlotUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_PlotUpdatedEvent {
		public short updateFlags;

		public _DMSChartEvents_PlotUpdatedEvent(short updateFlags) {
			this.updateFlags = updateFlags;
		}
	}
}
