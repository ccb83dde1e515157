/*
 * Delegate signature for axis selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_AxisSelectedEventHandler(object sender,
        _DMSChartEvents_AxisSelectedEvent e);
}
