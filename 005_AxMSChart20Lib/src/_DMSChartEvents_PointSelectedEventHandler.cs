/*
 * Delegate signature for point selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PointSelectedEventHandler(object sender,
        _DMSChartEvents_PointSelectedEvent e);
}
