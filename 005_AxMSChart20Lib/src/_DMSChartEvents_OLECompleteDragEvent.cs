namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's OLECompleteDrag event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_OLECompleteDragEvent {
		public int effect;

		public _DMSChartEvents_OLECompleteDragEvent(int effect) {
			this.effect = effect;
		}
	}
}
