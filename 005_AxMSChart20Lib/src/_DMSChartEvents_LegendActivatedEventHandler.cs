/*
 * Delegate signature for legend activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_LegendActivatedEventHandler(object sender,
        _DMSChartEvents_LegendActivatedEvent e);
}
