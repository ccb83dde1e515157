/*
 * Delegate signature for key up events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_KeyUpEventHandler(object sender,
        _DMSChartEvents_KeyUpEvent e);
}
