/*
 * Delegate signature for mouse down events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_MouseDownEventHandler(object sender,
        _DMSChartEvents_MouseDownEvent e);
}
