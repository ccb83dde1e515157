namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's AxisLabelSelected event; the fields go back to the control after the
	/// handlers have run. A handler sets cancel to stop the chart acting on the event.
	/// </summary>
	public class _DMSChartEvents_AxisLabelSelectedEvent {
		public short axisID;
		public short axisIndex;
		public short labelSetIndex;
		public short labelIndex;
		public short mouseFlags;
		public short cancel;

		public _DMSChartEvents_AxisLabelSelectedEvent(short axisID, short axisIndex, short labelSetIndex, short labelIndex, short mouseFlags) {
			this.axisID = axisID;
			this.axisIndex = axisIndex;
			this.labelSetIndex = labelSetIndex;
			this.labelIndex = labelIndex;
			this.mouseFlags = mouseFlags;
		}
	}
}
