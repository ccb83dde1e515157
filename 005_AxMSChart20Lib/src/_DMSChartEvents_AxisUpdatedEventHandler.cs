/*
 * Delegate signature for axis update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisUpdatedEventHandler(object sender,
        _DMSChartEvents_AxisUpdatedEvent e);
}
