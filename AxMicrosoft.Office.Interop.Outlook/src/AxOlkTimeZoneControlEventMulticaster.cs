/*
 * Turns COM events from the time-zone control into calls on the parent AxOlkTimeZoneControl's
 * Raise methods. Each sink method wraps its arguments in an event-argument object and passes the
 * parent as sender. Events that carry no data use a plain EventArgs. For ref parameters, the sink
 * copies the field back after the handlers return, so a handler can replace a key code or set
 * cancel and the control sees the new value.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.Office.Interop.Outlook;
using System.Reflection.Emit;
using stdole;
namespace AxMicrosoft.Office.Interop.Outlook
{
	/// <summary>
	/// Key-up arguments. KeyUp reads keyCode back after raising, so writes to it reach the control.
	/// The shift field is not copied back.
	/// </summary>
	public class OlkTimeZoneControlEvents_KeyUpEvent
	{
		public int keyCode;

		public OlShiftState shift;

		public OlkTimeZoneControlEvents_KeyUpEvent(int keyCode, OlShiftState shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}
	/// <summary>
	/// Holds the cancel flag for BeforeUpdate. A handler sets it to true to veto the update.
	/// </summary>
	public class OlkTimeZoneControlEvents_BeforeUpdateEvent
	{
		public bool cancel;

		public OlkTimeZoneControlEvents_BeforeUpdateEvent(bool cancel)
		{
			this.cancel = cancel;
		}
	}
	[ClassInterface(ClassInterfaceType.None)]
	public class AxOlkTimeZoneControlEventMulticaster : OlkTimeZoneControlEvents
	{
		/// <summary>
		/// Sender and dispatch target for every event this sink receives.
		/// </summary>
		private AxOlkTimeZoneControl parent;

		public AxOlkTimeZoneControlEventMulticaster(AxOlkTimeZoneControl parent)
		{
			this.parent = parent;
		}

		public virtual void Click()
		{
			// Click has no parameters, so an empty EventArgs is enough.
			EventArgs e = new EventArgs();
			parent.RaiseOnClickEvent(parent, e);
		}
	
		public virtual void DoubleClick()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnDoubleClickEvent(parent, e);
		}
	
		public virtual void MouseDown(OlMouseButton button, OlShiftState shift, float x, float y)
		{
			// Mouse parameters are passed by value, so nothing a handler changes flows back to the
			// control.
			OlkTimeZoneControlEvents_MouseDownEvent e = new OlkTimeZoneControlEvents_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
		}
	
		public virtual void MouseMove(OlMouseButton button, OlShiftState shift, float x, float y)
		{
			OlkTimeZoneControlEvents_MouseMoveEvent e = new OlkTimeZoneControlEvents_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
		}
	
		public virtual void MouseUp(OlMouseButton button, OlShiftState shift, float x, float y)
		{
			OlkTimeZoneControlEvents_MouseUpEvent e = new OlkTimeZoneControlEvents_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
		}
	
		public virtual void Enter()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnEnterEvent(parent, e);
		}
	
		public virtual void Exit(ref bool cancel)
		{
			OlkTimeZoneControlEvents_ExitEvent e = new OlkTimeZoneControlEvents_ExitEvent(cancel);
			parent.RaiseOnExit(parent, e);
			// Writing e.cancel back through the ref parameter is how a handler's veto reaches the
			// control. For example, the control passes false, a handler sets true, and the control
			// receives true.
			cancel = e.cancel;
		}
	
		public virtual void KeyDown(ref int keyCode, OlShiftState shift)
		{
			OlkTimeZoneControlEvents_KeyDownEvent e = new OlkTimeZoneControlEvents_KeyDownEvent(keyCode, shift);
			parent.RaiseOnKeyDownEvent(parent, e);
			// Copying the key code back lets a handler rewrite the key. If a handler sets
			// e.keyCode to 0, the control gets 0.
			keyCode = e.keyCode;
		}
	
		public virtual void KeyPress(ref int keyAscii)
		{
			OlkTimeZoneControlEvents_KeyPressEvent e = new OlkTimeZoneControlEvents_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent, e);
			// The same round trip as KeyDown, applied to the character code.
			keyAscii = e.keyAscii;
		}
	
		public virtual void KeyUp(ref int keyCode, OlShiftState shift)
		{
			OlkTimeZoneControlEvents_KeyUpEvent e = new OlkTimeZoneControlEvents_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent(parent, e);
			// Only keyCode returns to the control; shift is a by-value input.
			keyCode = e.keyCode;
		}
	
		public virtual void Change()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnChange(parent, e);
		}
	
		public virtual void DropButtonClick()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnDropButtonClick(parent, e);
		}
	
		public virtual void AfterUpdate()
		{
			EventArgs e = new EventArgs();
			parent.RaiseOnAfterUpdate(parent, e);
		}
	
		public virtual void BeforeUpdate(ref bool cancel)
		{
			OlkTimeZoneControlEvents_BeforeUpdateEvent e = new OlkTimeZoneControlEvents_BeforeUpdateEvent(cancel);
			parent.RaiseOnBeforeUpdate(parent, e);
			// A handler that sets cancel to true returns true to the control through the ref
			// parameter.
			cancel = e.cancel;
		}
	}
}
