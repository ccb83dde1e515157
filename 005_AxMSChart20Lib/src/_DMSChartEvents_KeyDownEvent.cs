namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's KeyDown event; keyCode goes back to the control after the handlers
	/// have run.
	/// </summary>
	public class _DMSChartEvents_KeyDownEvent {
		public short keyCode;
		public short shift;

		public _DMSChartEvents_KeyDownEvent(short keyCode, short shift) {
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}
}
