/*
 * Delegate signature for axis title selection: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisTitleSelectedEventHandler(object sender,
        _DMSChartEvents_AxisTitleSelectedEvent e);
}
