/*
 * Delegate signature for axis label updates: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisLabelUpdatedEventHandler(object sender,
        _DMSChartEvents_AxisLabelUpdatedEvent e);
}
