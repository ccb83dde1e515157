namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's FootnoteUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_FootnoteUpdatedEvent {
		public short updateFlags;

		public _DMSChartEvents_FootnoteUpdatedEvent(short updateFlags) {
			this.updateFlags = updateFlags;
		}
	}
}
