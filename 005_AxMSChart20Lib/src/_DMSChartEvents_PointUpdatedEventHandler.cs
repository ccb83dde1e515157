/*
 * Delegate signature for point update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PointUpdatedEventHandler(object sender,
        _DMSChartEvents_PointUpdatedEvent e);
}
