namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's FootnoteActivated event; the fields go back to the control after the
	/// handlers have run. A handler sets cancel to stop the chart acting on the event.
	/// </summary>
	public class _DMSChartEvents_FootnoteActivatedEvent {
		public short mouseFlags;
		public short cancel;

		public _DMSChartEvents_FootnoteActivatedEvent(short mouseFlags) {
			this.mouseFlags = mouseFlags;
		}
	}
}
