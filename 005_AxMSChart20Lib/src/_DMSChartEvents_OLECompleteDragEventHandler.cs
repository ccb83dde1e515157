/*
 * Delegate signature for OLE complete drag events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_OLECompleteDragEventHandler(object sender,
        _DMSChartEvents_OLECompleteDragEvent e);
}
