/*
 * Delegate signature for chart activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_ChartActivatedEventHandler(object sender,
        _DMSChartEvents_ChartActivatedEvent e);
}
