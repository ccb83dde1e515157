/*
 * Delegate signature for series update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_SeriesUpdatedEventHandler(object sender,
        _DMSChartEvents_SeriesUpdatedEvent e);
}
