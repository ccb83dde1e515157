/*
 * Delegate signature for series activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_SeriesActivatedEventHandler(object sender,
        _DMSChartEvents_SeriesActivatedEvent e);
}
