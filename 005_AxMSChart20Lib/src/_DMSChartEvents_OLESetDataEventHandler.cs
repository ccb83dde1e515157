/*
 * Delegate signature for OLE set data events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_OLESetDataEventHandler(object sender,
        _DMSChartEvents_OLESetDataEvent e);
}
