/*
 * Delegate signature for point label activation: sender and event data.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_PointLabelActivatedEventHandler(object sender,
        _DMSChartEvents_PointLabelActivatedEvent e);
}
