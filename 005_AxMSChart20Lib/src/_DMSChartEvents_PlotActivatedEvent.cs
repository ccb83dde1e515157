namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's PlotActivated event; the fields go back to the control after the
	/// handlers have run. A handler sets cancel to stop the chart acting on the event.
	/// </summary>
	public class _DMSChartEvents_PlotActivatedEvent {
		public short mouseFlags;
		public short cancel;

		public _DMSChartEvents_PlotActivatedEvent(short mouseFlags) {
			this.mouseFlags = mouseFlags;
		}
	}
}
