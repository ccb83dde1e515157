namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's OLEGiveFeedback event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_OLEGiveFeedbackEvent {
		public int effect;
		public bool defaultCursors;

		public _DMSChartEvents_OLEGiveFeedbackEvent(int effect, bool defaultCursors) {
			this.effect = effect;
			this.defaultCursors = defaultCursors;
		}
	}
}
