/*
 * Delegate signature for point activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PointActivatedEventHandler(object sender,
        _DMSChartEvents_PointActivatedEvent e);
}
