namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's OLEStartDrag event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_OLEStartDragEvent {
		public MSChart20Lib.DataObject data;
		public int allowedEffects;

		public _DMSChartEvents_OLEStartDragEvent(MSChart20Lib.DataObject data, int allowedEffects) {
			this.data = data;
			this.allowedEffects = allowedEffects;
		}
	}
}
