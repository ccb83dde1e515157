namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's AxisTitleActivated event; the fields go back to the control after the
	/// handlers have run. A handler sets cancel to stop the chart acting on the event.
	/// </summary>
	public class _DMSChartEvents_AxisTitleActivatedEvent {
		public short axisID;
		public short axisIndex;
		public short mouseFlags;
		public short cancel;

		public _DMSChartEvents_AxisTitleActivatedEvent(short axisID, short axisIndex, short mouseFlags) {
			this.axisID = axisID;
			this.axisIndex = axisIndex;
			this.mouseFlags = mouseFlags;
		}
	}
}
