/*
 * Delegate signature for axis label selection: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisLabelSelectedEventHandler(object sender,
        _DMSChartEvents_AxisLabelSelectedEvent e);
}
