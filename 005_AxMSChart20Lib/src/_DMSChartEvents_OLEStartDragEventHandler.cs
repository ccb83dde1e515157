/*
 * Delegate signature for OLE start drag events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_OLEStartDragEventHandler(object sender,
        _DMSChartEvents_OLEStartDragEvent e);
}
