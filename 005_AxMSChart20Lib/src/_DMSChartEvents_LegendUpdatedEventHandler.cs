/*
 * Delegate signature for legend update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_LegendUpdatedEventHandler(object sender,
        _DMSChartEvents_LegendUpdatedEvent e);
}
