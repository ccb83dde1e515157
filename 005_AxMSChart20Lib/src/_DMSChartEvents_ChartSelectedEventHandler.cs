/*
 * Delegate signature for chart selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_ChartSelectedEventHandler(object sender,
        _DMSChartEvents_ChartSelectedEvent e);
}
