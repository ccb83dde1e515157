/*
 * Delegate signature for chart update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_ChartUpdatedEventHandler(object sender,
        _DMSChartEvents_ChartUpdatedEvent e);
}
