/*
 * Delegate signature for key press events: sender plus event object.
 */
namespace AxMSChart20Lib {
	public delegate void _DMSChartEvents_KeyPressEventHandler(object sender,
        _DMSChartEvents_KeyPressEvent e);
}
