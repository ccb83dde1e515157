namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's OLESetData event; the fields go back to the control after the handlers
	/// have run.
	/// </summary>
	public class _DMSChartEvents_OLESetDataEvent {
		public MSChart20Lib.DataObject data;
		public short dataFormat;

		public _DMSChartEvents_OLESetDataEvent(MSChart20Lib.DataObject data, short dataFormat) {
			this.data = data;
			this.dataFormat = dataFormat;
		}
	}
}
