/*
 * Delegate signature for point label updates: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PointLabelUpdatedEventHandler(object sender,
        _DMSChartEvents_PointLabelUpdatedEvent e);
}
