namespace AxMSChart20Lib {
	/// <summary>
	/// Arguments of the chart's OLEDragDrop event; the fields go back to the control after the
	/// handlers have run.
	/// </summary>
	public class _DMSChartEvents_OLEDragDropEvent {
		public MSChart20Lib.DataObject data;
		public int effect;
		public short button;
		public short shift;
		public float x;
		public float y;

		public _DMSChartEvents_OLEDragDropEvent(MSChart20Lib.DataObject data, int effect, short button, short shift, float x, float y) {
			this.data = data;
			this.effect = effect;
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
}
