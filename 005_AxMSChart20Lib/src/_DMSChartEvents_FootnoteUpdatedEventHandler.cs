/*
 * Delegate signature for footnote update events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_FootnoteUpdatedEventHandler(object sender,
        _DMSChartEvents_FootnoteUpdatedEvent e);
}
