/*
 * Delegate signature for axis title updates: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisTitleUpdatedEventHandler(object sender,
        _DMSChartEvents_AxisTitleUpdatedEvent e);
}
