/*
 * Delegate signature for plot selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PlotSelectedEventHandler(object sender,
        _DMSChartEvents_PlotSelectedEvent e);
}
