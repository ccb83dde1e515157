/*
 * Delegate signature for mouse up events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_MouseUpEventHandler(object sender,
        _DMSChartEvents_MouseUpEvent e);
}
