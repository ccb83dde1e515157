/*
 * Delegate signature for key down events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_KeyDownEventHandler(object sender,
        _DMSChartEvents_KeyDownEvent e);
}
