/*
 * Receives the chart control's event calls through the _DMSChartEvents interface and hands each
 * one to a matching public delegate field, so managed code subscribes by storing a handler in that
 * field. Every interface method checks its own field and, when it is set, calls it with the same
 * arguments in the same order. Ref and out arguments are passed straight through, so values a
 * handler writes travel back to the caller. When a field is null the call does nothing, except
 * that the methods with an out Cancel argument set it to 0. The internal constructor leaves every
 * delegate null and m_dwCookie at 0, and the class itself never changes m_dwCookie after that.
 */
using System.Runtime.InteropServices;

namespace MSChart20Lib
{
	/// <summary>
	/// With ClassInterfaceType.None no class interface is generated, so COM callers reach this
	/// object only through the interfaces it implements, here _DMSChartEvents; adding other public
	/// members to this class does not change what those callers can see.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DMSChartEvents_SinkHelper : _DMSChartEvents
	{
		/// <summary>
		/// There is one field per interface method, each public so the owning code can assign,
		/// combine or clear it directly. A field may hold a combined delegate, and invoking it then
		/// runs every handler in the order they were combined.
		/// </summary>
		public _DMSChartEvents_MouseUpEventHandler m_MouseUpDelegate;
		public _DMSChartEvents_MouseMoveEventHandler m_MouseMoveDelegate;
		public _DMSChartEvents_MouseDownEventHandler m_MouseDownDelegate;
		public _DMSChartEvents_KeyUpEventHandler m_KeyUpDelegate;
		public _DMSChartEvents_KeyPressEventHandler m_KeyPressDelegate;
		public _DMSChartEvents_KeyDownEventHandler m_KeyDownDelegate;
		public _DMSChartEvents_DblClickEventHandler m_DblClickDelegate;
		public _DMSChartEvents_ClickEventHandler m_ClickDelegate;
		public _DMSChartEvents_DonePaintingEventHandler m_DonePaintingDelegate;
		public _DMSChartEvents_DataUpdatedEventHandler m_DataUpdatedDelegate;
		public _DMSChartEvents_TitleUpdatedEventHandler m_TitleUpdatedDelegate;
		public _DMSChartEvents_SeriesUpdatedEventHandler m_SeriesUpdatedDelegate;
		public _DMSChartEvents_PointLabelUpdatedEventHandler m_PointLabelUpdatedDelegate;
		public _DMSChartEvents_PointUpdatedEventHandler m_PointUpdatedDelegate;
		public _DMSChartEvents_PlotUpdatedEventHandler m_PlotUpdatedDelegate;
		public _DMSChartEvents_LegendUpdatedEventHandler m_LegendUpdatedDelegate;
		public _DMSChartEvents_FootnoteUpdatedEventHandler m_FootnoteUpdatedDelegate;
		public _DMSChartEvents_ChartUpdatedEventHandler m_ChartUpdatedDelegate;
		public _DMSChartEvents_AxisTitleUpdatedEventHandler m_AxisTitleUpdatedDelegate;
		public _DMSChartEvents_AxisLabelUpdatedEventHandler m_AxisLabelUpdatedDelegate;
		public _DMSChartEvents_AxisUpdatedEventHandler m_AxisUpdatedDelegate;
		public _DMSChartEvents_SeriesActivatedEventHandler m_SeriesActivatedDelegate;
		public _DMSChartEvents_PointLabelActivatedEventHandler m_PointLabelActivatedDelegate;
		public _DMSChartEvents_PointActivatedEventHandler m_PointActivatedDelegate;
		public _DMSChartEvents_AxisTitleActivatedEventHandler m_AxisTitleActivatedDelegate;
		public _DMSChartEvents_AxisLabelActivatedEventHandler m_AxisLabelActivatedDelegate;
		public _DMSChartEvents_AxisActivatedEventHandler m_AxisActivatedDelegate;
		public _DMSChartEvents_PlotActivatedEventHandler m_PlotActivatedDelegate;
		public _DMSChartEvents_LegendActivatedEventHandler m_LegendActivatedDelegate;
		public _DMSChartEvents_FootnoteActivatedEventHandler m_FootnoteActivatedDelegate;
		public _DMSChartEvents_TitleActivatedEventHandler m_TitleActivatedDelegate;
		public _DMSChartEvents_ChartActivatedEventHandler m_ChartActivatedDelegate;
		public _DMSChartEvents_SeriesSelectedEventHandler m_SeriesSelectedDelegate;
		public _DMSChartEvents_PointLabelSelectedEventHandler m_PointLabelSelectedDelegate;
		public _DMSChartEvents_PointSelectedEventHandler m_PointSelectedDelegate;
		public _DMSChartEvents_AxisTitleSelectedEventHandler m_AxisTitleSelectedDelegate;
		public _DMSChartEvents_AxisLabelSelectedEventHandler m_AxisLabelSelectedDelegate;
		public _DMSChartEvents_AxisSelectedEventHandler m_AxisSelectedDelegate;
		public _DMSChartEvents_PlotSelectedEventHandler m_PlotSelectedDelegate;
		public _DMSChartEvents_LegendSelectedEventHandler m_LegendSelectedDelegate;
		public _DMSChartEvents_FootnoteSelectedEventHandler m_FootnoteSelectedDelegate;
		public _DMSChartEvents_TitleSelectedEventHandler m_TitleSelectedDelegate;
		public _DMSChartEvents_ChartSelectedEventHandler m_ChartSelectedDelegate;
		public _DMSChartEvents_OLEDragDropEventHandler m_OLEDragDropDelegate;
		public _DMSChartEvents_OLEDragOverEventHandler m_OLEDragOverDelegate;
		public _DMSChartEvents_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
		public _DMSChartEvents_OLESetDataEventHandler m_OLESetDataDelegate;
		public _DMSChartEvents_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
		public _DMSChartEvents_OLEStartDragEventHandler m_OLEStartDragDelegate;

		/// <summary>
		/// It is public and starts at 0, and nothing in this class reads or changes it after the
		/// constructor, so its value is whatever outside code stores in it.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// Button, Shift, X and Y are passed by value, so nothing a handler does to them reaches
		/// the chart; with no handler the call is simply ignored. MouseMove and MouseDown follow
		/// the same pattern.
		/// </summary>
		public void MouseUp(short Button, short Shift, int X, int Y)
		{
			if (m_MouseUpDelegate != null)
			{
				m_MouseUpDelegate(Button, Shift, X, Y);
				return;
			}
		}

		public void MouseMove(short Button, short Shift, int X, int Y)
		{
			if (m_MouseMoveDelegate != null)
			{
				m_MouseMoveDelegate(Button, Shift, X, Y);
				return;
			}
		}

		public void MouseDown(short Button, short Shift, int X, int Y)
		{
			if (m_MouseDownDelegate != null)
			{
				m_MouseDownDelegate(Button, Shift, X, Y);
				return;
			}
		}

		/// <summary>
		/// KeyCode is ref: a handler may overwrite it, and the new value is what the caller reads
		/// once the call returns. If several handlers are combined in the field, each one sees the
		/// value left by the one before it.
		/// </summary>
		public void KeyUp(ref short KeyCode, short Shift)
		{
			if (m_KeyUpDelegate != null)
			{
				m_KeyUpDelegate(ref KeyCode, Shift);
				return;
			}
		}

		/// <summary>
		/// If the chart passes 65 and the handler assigns 0, the caller reads 0 after the call;
		/// with no handler KeyAscii goes back unchanged, as does every ref argument in this class
		/// when its field is null.
		/// </summary>
		public void KeyPress(ref short KeyAscii)
		{
			if (m_KeyPressDelegate != null)
			{
				m_KeyPressDelegate(ref KeyAscii);
				return;
			}
		}

		public void KeyDown(ref short KeyCode, short Shift)
		{
			if (m_KeyDownDelegate != null)
			{
				m_KeyDownDelegate(ref KeyCode, Shift);
				return;
			}
		}

		/// <summary>
		/// Click, DblClick and DonePainting carry no arguments, so the delegate call is their whole
		/// effect. An exception thrown by a handler is not caught here and leaves through the
		/// interface method.
		/// </summary>
		public void DblClick()
		{
			if (m_DblClickDelegate != null)
			{
				m_DblClickDelegate();
				return;
			}
		}

		public void Click()
		{
			if (m_ClickDelegate != null)
			{
				m_ClickDelegate();
				return;
			}
		}

		public void DonePainting()
		{
			if (m_DonePaintingDelegate != null)
			{
				m_DonePaintingDelegate();
				return;
			}
		}

		/// <summary>
		/// All six arguments are ref and are handed on in the interface's order. Because they are
		/// all short, swapping two of them would still compile, so any edit must keep this order
		/// matched to the delegate's parameter list.
		/// </summary>
		public void DataUpdated(ref short Row, ref short Column, ref short labelRow, ref short labelColumn, ref short labelSetIndex, ref short updateFlags)
		{
			if (m_DataUpdatedDelegate != null)
			{
				m_DataUpdatedDelegate(ref Row, ref Column, ref labelRow, ref labelColumn, ref labelSetIndex, ref updateFlags);
				return;
			}
		}

		/// <summary>
		/// TitleUpdated, PlotUpdated, LegendUpdated, FootnoteUpdated and ChartUpdated each pass
		/// only updateFlags. Any value a handler assigns to it is what the caller receives back.
		/// </summary>
		public void TitleUpdated(ref short updateFlags)
		{
			if (m_TitleUpdatedDelegate != null)
			{
				m_TitleUpdatedDelegate(ref updateFlags);
				return;
			}
		}

		/// <summary>
		/// Series and updateFlags are both ref; with a combined delegate the second handler sees
		/// whatever the first one wrote to either of them.
		/// </summary>
		public void SeriesUpdated(ref short Series, ref short updateFlags)
		{
			if (m_SeriesUpdatedDelegate != null)
			{
				m_SeriesUpdatedDelegate(ref Series, ref updateFlags);
				return;
			}
		}

		public void PointLabelUpdated(ref short Series, ref short DataPoint, ref short updateFlags)
		{
			if (m_PointLabelUpdatedDelegate != null)
			{
				m_PointLabelUpdatedDelegate(ref Series, ref DataPoint, ref updateFlags);
				return;
			}
		}

		public void PointUpdated(ref short Series, ref short DataPoint, ref short updateFlags)
		{
			if (m_PointUpdatedDelegate != null)
			{
				m_PointUpdatedDelegate(ref Series, ref DataPoint, ref updateFlags);
				return;
			}
		}

		public void PlotUpdated(ref short updateFlags)
		{
			if (m_PlotUpdatedDelegate != null)
			{
				m_PlotUpdatedDelegate(ref updateFlags);
				return;
			}
		}

		public void LegendUpdated(ref short updateFlags)
		{
			if (m_LegendUpdatedDelegate != null)
			{
				m_LegendUpdatedDelegate(ref updateFlags);
				return;
			}
		}

		public void FootnoteUpdated(ref short updateFlags)
		{
			if (m_FootnoteUpdatedDelegate != null)
			{
				m_FootnoteUpdatedDelegate(ref updateFlags);
				return;
			}
		}

		public void ChartUpdated(ref short updateFlags)
		{
			if (m_ChartUpdatedDelegate != null)
			{
				m_ChartUpdatedDelegate(ref updateFlags);
				return;
			}
		}

		public void AxisTitleUpdated(ref short axisID, ref short AxisIndex, ref short updateFlags)
		{
			if (m_AxisTitleUpdatedDelegate != null)
			{
				m_AxisTitleUpdatedDelegate(ref axisID, ref AxisIndex, ref updateFlags);
				return;
			}
		}

		/// <summary>
		/// This method has five same-typed ref arguments, the longest list among the Updated
		/// methods. The delegate call repeats them in exactly the order of the method's parameters,
		/// which keeps each value tied to its own name.
		/// </summary>
		public void AxisLabelUpdated(ref short axisID, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short updateFlags)
		{
			if (m_AxisLabelUpdatedDelegate != null)
			{
				m_AxisLabelUpdatedDelegate(ref axisID, ref AxisIndex, ref labelSetIndex, ref LabelIndex, ref updateFlags);
				return;
			}
		}

		public void AxisUpdated(ref short axisID, ref short AxisIndex, ref short updateFlags)
		{
			if (m_AxisUpdatedDelegate != null)
			{
				m_AxisUpdatedDelegate(ref axisID, ref AxisIndex, ref updateFlags);
				return;
			}
		}

		public void SeriesActivated(ref short Series, ref short MouseFlags, out short Cancel)
		{
			if (m_SeriesActivatedDelegate != null)
			{
				// The last argument is out, as in the event interface and the delegate, so a
				// handler must assign it; with no handler it goes back as 0, which lets the chart
				// go ahead. The same applies to every Activated and Selected method below.
				m_SeriesActivatedDelegate(ref Series, ref MouseFlags, out Cancel);
				// Returning here keeps the Cancel value the handler assigned, because falling
				// through would overwrite it with 0. With combined handlers each one must assign
				// Cancel, and the value written last is the one the caller reads.
				return;
			}
			// Reached only when no handler is set. C# requires an out argument to be assigned
			// before the method returns, so this line is needed on that path.
			Cancel = 0;
		}

		public void PointLabelActivated(ref short Series, ref short DataPoint, ref short MouseFlags, out short Cancel)
		{
			if (m_PointLabelActivatedDelegate != null)
			{
				m_PointLabelActivatedDelegate(ref Series, ref DataPoint, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void PointActivated(ref short Series, ref short DataPoint, ref short MouseFlags, out short Cancel)
		{
			if (m_PointActivatedDelegate != null)
			{
				m_PointActivatedDelegate(ref Series, ref DataPoint, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void AxisTitleActivated(ref short axisID, ref short AxisIndex, ref short MouseFlags, out short Cancel)
		{
			if (m_AxisTitleActivatedDelegate != null)
			{
				m_AxisTitleActivatedDelegate(ref axisID, ref AxisIndex, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		/// <summary>
		/// MouseFlags is ref, so a handler can change it as well as set Cancel. The four leading
		/// ref arguments are forwarded unchanged unless the handler writes to them.
		/// </summary>
		public void AxisLabelActivated(ref short axisID, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short MouseFlags, out short Cancel)
		{
			if (m_AxisLabelActivatedDelegate != null)
			{
				m_AxisLabelActivatedDelegate(ref axisID, ref AxisIndex, ref labelSetIndex, ref LabelIndex, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void AxisActivated(ref short axisID, ref short AxisIndex, ref short MouseFlags, out short Cancel)
		{
			if (m_AxisActivatedDelegate != null)
			{
				m_AxisActivatedDelegate(ref axisID, ref AxisIndex, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		/// <summary>
		/// PlotActivated and the Legend, Footnote, Title and Chart variants carry only MouseFlags
		/// and Cancel, but they follow the same rule: the handler's Cancel if a handler is set,
		/// otherwise 0.
		/// </summary>
		public void PlotActivated(ref short MouseFlags, out short Cancel)
		{
			if (m_PlotActivatedDelegate != null)
			{
				m_PlotActivatedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void LegendActivated(ref short MouseFlags, out short Cancel)
		{
			if (m_LegendActivatedDelegate != null)
			{
				m_LegendActivatedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void FootnoteActivated(ref short MouseFlags, out short Cancel)
		{
			if (m_FootnoteActivatedDelegate != null)
			{
				m_FootnoteActivatedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void TitleActivated(ref short MouseFlags, out short Cancel)
		{
			if (m_TitleActivatedDelegate != null)
			{
				m_TitleActivatedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void ChartActivated(ref short MouseFlags, out short Cancel)
		{
			if (m_ChartActivatedDelegate != null)
			{
				m_ChartActivatedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		/// <summary>
		/// The Selected methods mirror the Activated ones argument for argument and differ only in
		/// which field they read. A change to the pattern in one group needs the same change in the
		/// other to keep the two consistent.
		/// </summary>
		public void SeriesSelected(ref short Series, ref short MouseFlags, out short Cancel)
		{
			if (m_SeriesSelectedDelegate != null)
			{
				m_SeriesSelectedDelegate(ref Series, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void PointLabelSelected(ref short Series, ref short DataPoint, ref short MouseFlags, out short Cancel)
		{
			if (m_PointLabelSelectedDelegate != null)
			{
				m_PointLabelSelectedDelegate(ref Series, ref DataPoint, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void PointSelected(ref short Series, ref short DataPoint, ref short MouseFlags, out short Cancel)
		{
			if (m_PointSelectedDelegate != null)
			{
				m_PointSelectedDelegate(ref Series, ref DataPoint, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void AxisTitleSelected(ref short axisID, ref short AxisIndex, ref short MouseFlags, out short Cancel)
		{
			if (m_AxisTitleSelectedDelegate != null)
			{
				m_AxisTitleSelectedDelegate(ref axisID, ref AxisIndex, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		/// <summary>
		/// Like AxisLabelActivated, this method forwards six arguments. The last one is out, so the
		/// compiler rejects a delegate type whose final parameter is not out as well.
		/// </summary>
		public void AxisLabelSelected(ref short axisID, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short MouseFlags, out short Cancel)
		{
			if (m_AxisLabelSelectedDelegate != null)
			{
				m_AxisLabelSelectedDelegate(ref axisID, ref AxisIndex, ref labelSetIndex, ref LabelIndex, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void AxisSelected(ref short axisID, ref short AxisIndex, ref short MouseFlags, out short Cancel)
		{
			if (m_AxisSelectedDelegate != null)
			{
				m_AxisSelectedDelegate(ref axisID, ref AxisIndex, ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void PlotSelected(ref short MouseFlags, out short Cancel)
		{
			if (m_PlotSelectedDelegate != null)
			{
				m_PlotSelectedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void LegendSelected(ref short MouseFlags, out short Cancel)
		{
			if (m_LegendSelectedDelegate != null)
			{
				m_LegendSelectedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void FootnoteSelected(ref short MouseFlags, out short Cancel)
		{
			if (m_FootnoteSelectedDelegate != null)
			{
				m_FootnoteSelectedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void TitleSelected(ref short MouseFlags, out short Cancel)
		{
			if (m_TitleSelectedDelegate != null)
			{
				m_TitleSelectedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		public void ChartSelected(ref short MouseFlags, out short Cancel)
		{
			if (m_ChartSelectedDelegate != null)
			{
				m_ChartSelectedDelegate(ref MouseFlags, out Cancel);
				return;
			}
			Cancel = 0;
		}

		/// <summary>
		/// Data is passed by ref, so a handler can replace the DataObject reference itself, not
		/// only its contents, and Effect, Button, Shift, X and Y can all be rewritten. X and Y are
		/// float here, unlike the int coordinates of the mouse methods.
		/// </summary>
		public void OLEDragDrop(ref DataObject Data, ref int Effect, ref short Button, ref short Shift, ref float X, ref float Y)
		{
			if (m_OLEDragDropDelegate != null)
			{
				m_OLEDragDropDelegate(ref Data, ref Effect, ref Button, ref Shift, ref X, ref Y);
				return;
			}
		}

		/// <summary>
		/// This method takes the same arguments as OLEDragDrop plus a ref State. Every argument
		/// returns to the caller with any value the handler stored in it.
		/// </summary>
		public void OLEDragOver(ref DataObject Data, ref int Effect, ref short Button, ref short Shift, ref float X, ref float Y, ref short State)
		{
			if (m_OLEDragOverDelegate != null)
			{
				m_OLEDragOverDelegate(ref Data, ref Effect, ref Button, ref Shift, ref X, ref Y, ref State);
				return;
			}
		}

		/// <summary>
		/// Effect is the only argument, and it is ref, so a handler's assignment is what the caller
		/// sees afterwards.
		/// </summary>
		public void OLECompleteDrag(ref int Effect)
		{
			if (m_OLECompleteDragDelegate != null)
			{
				m_OLECompleteDragDelegate(ref Effect);
				return;
			}
		}

		/// <summary>
		/// Both Data and DataFormat are ref, so a handler may swap in a different DataObject or
		/// change the format value before the call returns.
		/// </summary>
		public void OLESetData(ref DataObject Data, ref short DataFormat)
		{
			if (m_OLESetDataDelegate != null)
			{
				m_OLESetDataDelegate(ref Data, ref DataFormat);
				return;
			}
		}

		/// <summary>
		/// DefaultCursors is a ref bool alongside the int Effect; with no handler both go back
		/// exactly as the chart passed them.
		/// </summary>
		public void OLEGiveFeedback(ref int Effect, ref bool DefaultCursors)
		{
			if (m_OLEGiveFeedbackDelegate != null)
			{
				m_OLEGiveFeedbackDelegate(ref Effect, ref DefaultCursors);
				return;
			}
		}

		/// <summary>
		/// AllowedEffects is ref, so a handler can narrow or widen the value the caller receives,
		/// and it can also replace Data.
		/// </summary>
		public void OLEStartDrag(ref DataObject Data, ref int AllowedEffects)
		{
			if (m_OLEStartDragDelegate != null)
			{
				m_OLEStartDragDelegate(ref Data, ref AllowedEffects);
				return;
			}
		}

		/// <summary>
		/// Being internal, the helper can be created only by code in this assembly, which then
		/// fills the delegate fields it needs.
		/// </summary>
		internal _DMSChartEvents_SinkHelper()
		{
			// C# already gives these fields null and 0 before the constructor body runs, so these
			// assignments leave the same state. A newly added event field starts null even without
			// its own line here.
			m_dwCookie = 0;
			m_MouseUpDelegate = null;
			m_MouseMoveDelegate = null;
			m_MouseDownDelegate = null;
			m_KeyUpDelegate = null;
			m_KeyPressDelegate = null;
			m_KeyDownDelegate = null;
			m_DblClickDelegate = null;
			m_ClickDelegate = null;
			m_DonePaintingDelegate = null;
			m_DataUpdatedDelegate = null;
			m_TitleUpdatedDelegate = null;
			m_SeriesUpdatedDelegate = null;
			m_PointLabelUpdatedDelegate = null;
			m_PointUpdatedDelegate = null;
			m_PlotUpdatedDelegate = null;
			m_LegendUpdatedDelegate = null;
			m_FootnoteUpdatedDelegate = null;
			m_ChartUpdatedDelegate = null;
			m_AxisTitleUpdatedDelegate = null;
			m_AxisLabelUpdatedDelegate = null;
			m_AxisUpdatedDelegate = null;
			m_SeriesActivatedDelegate = null;
			m_PointLabelActivatedDelegate = null;
			m_PointActivatedDelegate = null;
			m_AxisTitleActivatedDelegate = null;
			m_AxisLabelActivatedDelegate = null;
			m_AxisActivatedDelegate = null;
			m_PlotActivatedDelegate = null;
			m_LegendActivatedDelegate = null;
			m_FootnoteActivatedDelegate = null;
			m_TitleActivatedDelegate = null;
			m_ChartActivatedDelegate = null;
			m_SeriesSelectedDelegate = null;
			m_PointLabelSelectedDelegate = null;
			m_PointSelectedDelegate = null;
			m_AxisTitleSelectedDelegate = null;
			m_AxisLabelSelectedDelegate = null;
			m_AxisSelectedDelegate = null;
			m_PlotSelectedDelegate = null;
			m_LegendSelectedDelegate = null;
			m_FootnoteSelectedDelegate = null;
			m_TitleSelectedDelegate = null;
			m_ChartSelectedDelegate = null;
			m_OLEDragDropDelegate = null;
			m_OLEDragOverDelegate = null;
			m_OLECompleteDragDelegate = null;
			m_OLESetDataDelegate = null;
			m_OLEGiveFeedbackDelegate = null;
			m_OLEStartDragDelegate = null;
		}
	}
}
