/*
 * Delegate signature for mouse move events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_MouseMoveEventHandler(object sender,
        _DMSChartEvents_MouseMoveEvent e);
}
