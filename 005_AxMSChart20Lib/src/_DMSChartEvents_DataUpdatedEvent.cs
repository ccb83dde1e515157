namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's DataUpdated event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_DataUpdatedEvent {
		public short row;
		public short column;
		public short labelRow;
		public short labelColumn;
		public short labelSetIndex;
		public short updateFlags;

		public _DMSChartEvents_DataUpdatedEvent(short row, short column, short labelRow, short labelColumn, short labelSetIndex, short updateFlags) {
			this.row = row;
			this.column = column;
			this.labelRow = labelRow;
			this.labelColumn = labelColumn;
			this.labelSetIndex = labelSetIndex;
			this.updateFlags = updateFlags;
		}
	}
}
