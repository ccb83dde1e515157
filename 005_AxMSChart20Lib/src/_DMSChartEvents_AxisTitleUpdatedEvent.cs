namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's AxisTitleUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_AxisTitleUpdatedEvent {
		public short axisID;
		public short axisIndex;
		public short updateFlags;

		public _DMSChartEvents_AxisTitleUpdatedEvent(short axisID, short axisIndex, short updateFlags) {
			this.axisID = axisID;
			this.axisIndex = axisIndex;
			this.updateFlags = updateFlags;
		}
	}
}
