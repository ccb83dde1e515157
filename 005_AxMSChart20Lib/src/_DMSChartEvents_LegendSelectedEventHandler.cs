/*
 * Delegate signature for legend selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_LegendSelectedEventHandler(object sender,
        _DMSChartEvents_LegendSelectedEvent e);
}
