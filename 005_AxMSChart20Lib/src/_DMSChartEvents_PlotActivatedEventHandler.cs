/*
 * Delegate signature for plot activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PlotActivatedEventHandler(object sender,
        _DMSChartEvents_PlotActivatedEvent e);
}
