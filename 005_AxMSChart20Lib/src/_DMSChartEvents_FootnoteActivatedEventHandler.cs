/*
 * Delegate signature for footnote activation events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_FootnoteActivatedEventHandler(object sender,
        _DMSChartEvents_FootnoteActivatedEvent e);
}
