/*
 * Delegate signature for OLE give feedback events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_OLEGiveFeedbackEventHandler(object sender,
        _DMSChartEvents_OLEGiveFeedbackEvent e);
}
