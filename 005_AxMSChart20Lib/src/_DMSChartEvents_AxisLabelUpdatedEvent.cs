namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's AxisLabelUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_AxisLabelUpdatedEvent {
		public short axisID;
		public short axisIndex;
		public short labelSetIndex;
		public short labelIndex;
		public short updateFlags;

		public _DMSChartEvents_AxisLabelUpdatedEvent(short axisID, short axisIndex, short labelSetIndex, short labelIndex, short updateFlags) {
			this.axisID = axisID;
			this.axisIndex = axisIndex;
			this.labelSetIndex = labelSetIndex;
			this.labelIndex = labelIndex;
			this.updateFlags = updateFlags;
		}
	}
}
