/*
 * Delegate signature for title selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_TitleSelectedEventHandler(object sender,
        _DMSChartEvents_TitleSelectedEvent e);
}
