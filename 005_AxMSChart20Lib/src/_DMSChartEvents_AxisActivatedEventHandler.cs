/*
 * Delegate signature for axis activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisActivatedEventHandler(object sender,
        _DMSChartEvents_AxisActivatedEvent e);
}
