/*
 * Delegate signature for OLE drag over events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_OLEDragOverEventHandler(object sender,
        _DMSChartEvents_OLEDragOverEvent e);
}
