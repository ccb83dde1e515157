/*
 * Delegate signature for title activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_TitleActivatedEventHandler(object sender,
        _DMSChartEvents_TitleActivatedEvent e);
}
