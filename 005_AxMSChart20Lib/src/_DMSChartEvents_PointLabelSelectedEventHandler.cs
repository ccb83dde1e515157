/*
 * Delegate signature for point label selection: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PointLabelSelectedEventHandler(object sender,
        _DMSChartEvents_PointLabelSelectedEvent e);
}
