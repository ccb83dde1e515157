namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's MouseMove event.
	/// </summary>
	public class _DMSChartEvents_MouseMoveEvent {
		public short button;
		public short shift;
		public int x;
		public int y;

		public _DMSChartEvents_MouseMoveEvent(short button, short shift, int x, int y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
}
