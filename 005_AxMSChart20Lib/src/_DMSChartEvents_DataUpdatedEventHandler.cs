/*
 * Delegate signature for data update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_DataUpdatedEventHandler(object sender,
        _DMSChartEvents_DataUpdatedEvent e);
}
