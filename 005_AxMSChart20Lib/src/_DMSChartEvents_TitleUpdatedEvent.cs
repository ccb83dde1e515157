namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's TitleUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_TitleUpdatedEvent {
		public short updateFlags;

		public _DMSChartEvents_TitleUpdatedEvent(short updateFlags) {
			this.updateFlags = updateFlags;
		}
	}
}
