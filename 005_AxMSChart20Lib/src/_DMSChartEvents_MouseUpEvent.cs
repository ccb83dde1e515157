namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's MouseUp event.
	/// </summary>
	public class _DMSChartEvents_MouseUpEvent {
		public short button;
		public short shift;
		public int x;
		public int y;

		public _DMSChartEvents_MouseUpEvent(short button, short shift, int x, int y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
}
