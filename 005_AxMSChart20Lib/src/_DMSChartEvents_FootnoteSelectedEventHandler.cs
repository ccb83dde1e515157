/*
 * Delegate signature for footnote selection events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_FootnoteSelectedEventHandler(object sender,
        _DMSChartEvents_FootnoteSelectedEvent e);
}
