namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's KeyPress event; the fields go back to the control after the handlers
	/// have run.
	/// </summary>
	public class _DMSChartEvents_KeyPressEvent {
		public short keyAscii;

		public _DMSChartEvents_KeyPressEvent(short keyAscii) {
			this.keyAscii = keyAscii;
		}
	}
}
