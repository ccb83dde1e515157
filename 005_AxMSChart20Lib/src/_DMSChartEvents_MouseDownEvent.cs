namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's MouseDown event.
	/// </summary>
	public class _DMSChartEvents_MouseDownEvent {
		public short button;
		public short shift;
		public int x;
		public int y;

		public _DMSChartEvents_MouseDownEvent(short button, short shift, int x, int y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
}
