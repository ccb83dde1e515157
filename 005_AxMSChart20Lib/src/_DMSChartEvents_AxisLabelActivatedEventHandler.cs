/*
 * Delegate signature for axis label activation: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisLabelActivatedEventHandler(object sender,
        _DMSChartEvents_AxisLabelActivatedEvent e);
}
