/*
 * Delegate signature for series selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_SeriesSelectedEventHandler(object sender,
        _DMSChartEvents_SeriesSelectedEvent e);
}
