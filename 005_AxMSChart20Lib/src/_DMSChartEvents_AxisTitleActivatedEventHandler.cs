/*
 * Delegate signature for axis title activation: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisTitleActivatedEventHandler(object sender,
        _DMSChartEvents_AxisTitleActivatedEvent e);
}
