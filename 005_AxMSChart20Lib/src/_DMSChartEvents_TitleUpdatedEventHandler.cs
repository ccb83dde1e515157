/*
 * Delegate signature for title update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_TitleUpdatedEventHandler(object sender,
        _DMSChartEvents_TitleUpdatedEvent e);
}
