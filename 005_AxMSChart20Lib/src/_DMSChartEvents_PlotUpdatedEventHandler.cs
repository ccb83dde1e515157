/*
 * Delegate signature for plot update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PlotUpdatedEventHandler(object sender,
        _DMSChartEvents_PlotUpdatedEvent e);
}
