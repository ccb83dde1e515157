namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's OLEDragOver event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_OLEDragOverEvent {
		public MSChart20Lib.DataObject data;
		public int effect;
		public short button;
		public short shift;
		public float x;
		public float y;
		public short state;

		public _DMSChartEvents_OLEDragOverEvent(MSChart20Lib.DataObject data, int effect, short button, short shift, float x, float y, short state) {
			this.data = data;
			this.effect = effect;
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
			this.state = state;
		}
	}
}
