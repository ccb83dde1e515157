/*
 * Delegate signature for OLE drag drop events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_OLEDragDropEventHandler(object sender,
        _DMSChartEvents_OLEDragDropEvent e);
}
